' Builds a DevExpress report that binds the DataTable passed to its constructor, sends output to
' the machine's default printer and formats one date cell through a shared BeforePrint handler.
' Setup errors are shown in a message box instead of being thrown, so the caller can receive a
' partly initialized report.
Imports DevExpress.XtraReports.UI

Public Class rptNWRMeldecenterProtokoll

#Region " Module variables "
    Private _dtbNWRMeldecenterProtokoll
#End Region

#Region " Constructor: rptNWRMeldecenterProtokoll() "
    Friend Sub New(ByVal pdtData As DataTable)

        Try
            'This call is required by the Visual Basic.NET Report Designer.
            InitializeComponent()

            'Add any initialization after the InitializeComponent() call
            AddEventHandlers()

            _dtbNWRMeldecenterProtokoll = pdtData

            Me.DataSource = _dtbNWRMeldecenterProtokoll

            ' A new PrintDocument starts with the system default printer, so its name is copied to
            ' the report.
            Dim oDefaultPrinter As New System.Drawing.Printing.PrintDocument

            MyBase.PrinterName = oDefaultPrinter.PrinterSettings.PrinterName
            oDefaultPrinter = Nothing

        Catch ex As Exception
            MessageBox.Show("Fehler in rptNWRMeldecenterProtokoll.New(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
#End Region

#Region " Private Subs / functions "
    ''' <summary>
    ''' Returns False after showing the error, but the constructor ignores this result.
    ''' </summary>
    Private Function AddEventHandlers() As Boolean

        Try
            AddHandler Me.xrtcNWRDatum.BeforePrint, AddressOf clsFunctions.xrLabel_BeforePrint_Format_Date

            Return True

        Catch ex As Exception
            MessageBox.Show("Fehler in rptNWRMeldecenterProtokoll.AddEventHandlers(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try

    End Function
#End Region

End Class
