' Builds a DevExpress report over a DataTable supplied by the caller and sends it to the system's
' default printer. The constructor attaches BeforePrint formatting handlers to the date and
' quantity labels, then binds the table. After that, SetReportFilter can narrow the printed rows
' by LfdNr. Errors are shown in a message box and are not thrown.
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.Parameters
Imports DevExpress.XtraReports.UI

Public Class rptPulverbuch
    Dim _dtbPulverbuch As DataTable = Nothing

    Friend Sub New(ByVal pdtData As Data.DataTable)

        Try
            ' Dieser Aufruf ist für den Designer erforderlich.
            InitializeComponent()

            ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
            AddEventHandlers()

            _dtbPulverbuch = pdtData
            Me.DataSource = _dtbPulverbuch

            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            'Default Printer festlegen
            Dim lclsPrintdocument As New System.Drawing.Printing.PrintDocument
            ' A new PrintDocument starts with the system default printer, so the report targets
            ' that printer.
            Me.PrinterName = lclsPrintdocument.PrinterSettings.PrinterName
            lclsPrintdocument = Nothing
            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        Catch ex As Exception
            ' Because the error is not rethrown, the caller still gets a report object, which may
            ' be only partly set up.
            MessageBox.Show("Fehler in rptPulverbuch.New(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Function AddEventHandlers() As Boolean

        Try
            AddHandler txtBuchungsdatum.BeforePrint, AddressOf clsFunctions.xrLabel_BeforePrint_Format_Date
            AddHandler txtGeburtsdatum.BeforePrint, AddressOf clsFunctions.xrLabel_BeforePrint_Format_Date
            AddHandler txtEWB_Ausstellungsdatum.BeforePrint, AddressOf clsFunctions.xrLabel_BeforePrint_Format_Date
            AddHandler txtEWB_GueltigVon.BeforePrint, AddressOf clsFunctions.xrLabel_BeforePrint_Format_Date
            AddHandler txtEWB_GueltigBis.BeforePrint, AddressOf clsFunctions.xrLabel_BeforePrint_Format_Date
            AddHandler txtBuchungsmenge.BeforePrint, AddressOf clsFunctions.xrLabel_BeforePrint_Format_Decimal
        Catch ex As Exception
            MessageBox.Show("Fehler in rptPulverbuch.AddEventHandlers(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Function

    Friend Sub SetReportFilter(ByVal psLfdNr As String)

        Try
            ' The filter is cleared first, so each call replaces the old filter. An empty psLfdNr
            ' leaves the filter empty, so every row prints.
            FilterString = String.Empty

            If psLfdNr <> String.Empty Then
                ' psLfdNr is inserted as given, so it must already be a comma-separated list. For
                ' example, "3,7" gives "LfdNr IN (3,7)".
                Me.FilterString = Me.FilterString & "LfdNr IN (" & psLfdNr & ")"
            End If

            Me.ApplyFiltering()
        Catch ex As Exception
            MessageBox.Show("Fehler in rptPulverbuch.SetReportFilter(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try


    End Sub

End Class
