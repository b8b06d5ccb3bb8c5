' Prints a DevExpress report of powder sales from a DataTable handed to the constructor. The
' constructor binds the table as data source, hooks date formatting onto three labels, selects the
' default printer and fills the company header. SetReportFilter can later narrow the rows by
' running numbers. Each method catches its own exceptions and shows them in a message box instead
' of passing them on.
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraPrinting


Public Class rptPulververkauf
    ''' <summary>
    ''' Holds the same table the constructor assigns to DataSource.
    ''' </summary>
    Private _dtbPulverbuch As DataTable = Nothing

    Friend Sub New(ByVal pdtData As DataTable)

        MyBase.New()

        Try
            ' This call is required by the Windows Form Designer.
            InitializeComponent()
            ' Add any initialization after the InitializeComponent() call.

            AddEventHandlers()

            'Daten aktualisieren
            _dtbPulverbuch = pdtData
            'DataSource setzen
            Me.DataSource = _dtbPulverbuch

            'PrinterName wird auf PDF gesetzt.
            'Dieses Verhalten muss überschrieben werden.
            Dim lprintdocument As New System.Drawing.Printing.PrintDocument
            ' A freshly created PrintDocument reports the system default printer, so the report
            ' goes there rather than to the printer stored with the layout.
            Me.PrinterName = lprintdocument.PrinterSettings.PrinterName
            lprintdocument = Nothing

            'Daten füllen
            FillReport()

        Catch ex As Exception
            MessageBox.Show("Fehler in rptPulverbuch20.New(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Routes BeforePrint of txtEingangsdatum, txtAusgangsdatum and
    ''' txtErwerber_EWB_Ausstellungsdatum to one shared date-formatting handler in clsFunctions.
    ''' </summary>
    Private Function AddEventHandlers() As Boolean

        Try
            '-------------------------------------------------------------------
            'XRLabel BeforePrint
            '-------------------------------------------------------------------
            'Eingangsdatum
            AddHandler txtEingangsdatum.BeforePrint, AddressOf clsFunctions.xrLabel_BeforePrint_Format_Date
            'Ausgangsdatum
            AddHandler txtAusgangsdatum.BeforePrint, AddressOf clsFunctions.xrLabel_BeforePrint_Format_Date
            '' Erwerber
            AddHandler txtErwerber_EWB_Ausstellungsdatum.BeforePrint, AddressOf clsFunctions.xrLabel_BeforePrint_Format_Date
        Catch ex As Exception
            MessageBox.Show("Fehler in rptPulverbuch20.AddEventHandlers(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Function

    ''' <summary>
    ''' Filtert den Report anhand der übergebenen LfdNr.
    ''' </summary>
    Friend Sub SetReportFilter(ByVal psLfdNr As String)

        Try
            ' Reset first so a repeated call replaces the earlier filter instead of appending to
            ' it; an empty psLfdNr leaves no filter and shows every row.
            Me.FilterString = String.Empty
            ' The list is inserted as given, for example "3,7" yields "LfdNr IN (3,7)".
            If psLfdNr <> String.Empty Then Me.FilterString &= "LfdNr IN (" & psLfdNr & ")"
            Me.ApplyFiltering()

        Catch ex As Exception
            MessageBox.Show("Fehler in rptPulverbuch20.SetReportFilter(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Header labels are read from the stored company fundamentals and converted to strings; the
    ''' constructor calls this once after binding the data.
    ''' </summary>
    Friend Sub FillReport()
        Try
            Me.txtMandantName.Text = Calrador.Common.Functions.cBasics.sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(eEVBEVIOGrundlagen.eMandant))
            Me.txtMandantStrasse.Text = Calrador.Common.Functions.cBasics.sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(eEVBEVIOGrundlagen.eStrasse))
            Me.txtMandantPLZ.Text = Calrador.Common.Functions.cBasics.sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(eEVBEVIOGrundlagen.ePLZ))
            Me.txtMandantOrt.Text = Calrador.Common.Functions.cBasics.sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(eEVBEVIOGrundlagen.eOrt))

        Catch ex As Exception
            MessageBox.Show("Fehler in rptPulververkauf.FillReport(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

End Class
