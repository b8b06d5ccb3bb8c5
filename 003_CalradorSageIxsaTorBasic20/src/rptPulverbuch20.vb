' Builds a DevExpress report over a DataTable passed in by the caller. The constructor binds that
' table as the data source, hooks seven date labels to a shared formatter in clsFunctions and
' selects the default printer. SetReportFilter can then narrow the rows by LfdNr. Errors are shown
' in message boxes and not rethrown.
#Region "Imports"

Imports System.Drawing.Printing
Imports System.Windows
Imports DevExpress.XtraReports

#End Region

Public Class rptPulverbuch20
#Region "Properties"
    Private _dtbPulverbuch As DataTable = Nothing
#End Region

#Region "Constructor"
    ''' <summary>
    ''' Any exception is only shown in a message box, so the caller still receives a report,
    ''' possibly without data or handlers.
    ''' </summary>
    Friend Sub New(pdtData As DataTable)
        MyBase.New()

        Try
            ' Dieser Aufruf ist für den Designer erforderlich.
            InitializeComponent()
            ' Runs after InitializeComponent because the labels it references are created there.
            Call AddEventHandlers()

            Me._dtbPulverbuch = pdtData
            ' Ausgewählten Datensatz dem Report übergeben'
            MyBase.DataSource = _dtbPulverbuch

            ' Aktuellen Drucker auslesen
            Dim loPrintDoc As New PrintDocument
            ' A new PrintDocument reports the system default printer, so the report prints there
            ' unless changed later.
            MyBase.PrinterName = loPrintDoc.PrinterSettings.PrinterName
            loPrintDoc = Nothing
        Catch ex As Exception
            MessageBox.Show("Fehler in rptPulverbuch20.New(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
#End Region

#Region "Eventhandlers"
    Private Function AddEventHandlers() As Boolean
        Try
            ' Each date label calls the same handler just before it prints.
            AddHandler Me.txtEingangsdatum.BeforePrint, New PrintEventHandler(AddressOf clsFunctions.xrLabel_BeforePrint_Format_Date)
            AddHandler Me.txtAusgangsdatum.BeforePrint, New PrintEventHandler(AddressOf clsFunctions.xrLabel_BeforePrint_Format_Date)
            AddHandler Me.txtUeberlasser_Geburtsdatum.BeforePrint, New PrintEventHandler(AddressOf clsFunctions.xrLabel_BeforePrint_Format_Date)
            AddHandler Me.txtErwerber_Geburtsdatum.BeforePrint, New PrintEventHandler(AddressOf clsFunctions.xrLabel_BeforePrint_Format_Date)
            AddHandler Me.txtErwerber_EWB_Ausstellungsdatum.BeforePrint, New PrintEventHandler(AddressOf clsFunctions.xrLabel_BeforePrint_Format_Date)
            AddHandler Me.txtErwerber_EWB_GueltigVon.BeforePrint, New PrintEventHandler(AddressOf clsFunctions.xrLabel_BeforePrint_Format_Date)
            AddHandler Me.txtErwerber_EWB_GueltigBis.BeforePrint, New PrintEventHandler(AddressOf clsFunctions.xrLabel_BeforePrint_Format_Date)
        Catch ex As Exception
            MessageBox.Show("Fehler in rptPulverbuch20.AddEventHandlers(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function
#End Region

#Region "Functions"
    ''' <summary>
    ''' psLfdNr is inserted verbatim. For example, "3,7" yields "LfdNr IN (3,7)", while an empty
    ''' string leaves no filter and shows all rows.
    ''' </summary>
    Friend Sub SetReportFilter(psLfdNr As String)
        Try
            ' Clearing first keeps &= from appending to the previous filter on repeated calls.
            Me.FilterString = String.Empty

            If psLfdNr <> String.Empty Then
                FilterString &= "LfdNr IN (" & psLfdNr & ")"
            End If

            Me.ApplyFiltering()
        Catch ex As Exception
            MessageBox.Show("Fehler in rptPulverbuch20.SetReportFilter(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

End Class
