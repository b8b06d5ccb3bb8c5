' Builds the accompanying report from a main table and a second table for the subreport. It picks
' incoming or outgoing mode, targets the default printer, then fills the report. Date formatting
' is attached to three labels right after the designer controls exist.
Imports DevExpress.Utils
Imports DevExpress.XtraReports.UI
Partial Public Class rptWTBegleitschein
    Inherits DevExpress.XtraReports.UI.XtraReport

    Private _bIstEingang As Boolean = False

    ''' <param name="pnModus">1 = Eingang, 2 = Ausgang</param>
    ''' <param name="pdtSubWT">Subreport für Waffen</param>
    Friend Sub New(pdtData As DataTable, pnModus As Integer, pdtSubWT As DataTable)

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()
        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        Me.AddEventHandlers()

        ' Only mode 1 counts as incoming; 2 or any other value becomes outgoing.
        If pnModus = 1 Then
            Me.IstEingang = True
        Else
            Me.IstEingang = False
        End If

        _dtbWTBuch = pdtData
        DataSource = _dtbWTBuch

        ' A new PrintDocument reports the system default printer, so the report prints there
        ' unless this is changed.
        Dim objDocument = New System.Drawing.Printing.PrintDocument()
        Me.PrinterName = objDocument.PrinterSettings.PrinterName
        objDocument = Nothing

        _dtbSubWTBuch = pdtSubWT

        ' Called last, once the mode and both tables are assigned.
        Call FillReport()

    End Sub

#Region "Events"
    Private Function AddEventHandlers() As Boolean
        Try
            AddHandler lblDatumJetzt.BeforePrint, AddressOf clsFunctions.xrLabel_BeforePrint_Format_Date
            AddHandler tctxtGueltigBis.BeforePrint, AddressOf clsFunctions.xrLabel_BeforePrint_Format_Date
            AddHandler txtDatumEingangAusgang.BeforePrint, AddressOf clsFunctions.xrLabel_BeforePrint_Format_Date

        Catch ex As Exception
            ' Errors are shown, not rethrown, so construction continues without the date
            ' formatting.
            MessageBox.Show("Fehler in rptWTBegleitschein.AddEventHandlers(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function
#End Region

End Class
