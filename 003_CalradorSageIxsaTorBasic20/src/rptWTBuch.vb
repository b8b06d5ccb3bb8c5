' Builds a DevExpress report over a DataTable supplied by the caller and preselects the system
' default printer. The constructor first wires date-formatting handlers onto seven labels, binds
' the table as the data source, and then fills the header labels with the business name and two
' IDs read through clsEVBEVIOGrundlagen.GetGrundlagen. SetReportFilter can later narrow the bound
' rows to a list of Id values. Each method catches its own exceptions and shows a German error box
' instead of rethrowing, so a caller may get back a partly set up report.
Imports Calrador.Common.Functions
Partial Public Class rptWTBuch

    Inherits DevExpress.XtraReports.UI.XtraReport

    Friend Sub New(pdtData As DataTable)
        Try
            InitializeComponent()
            AddEventHandlers()
            _dtbWTBuch = pdtData
            Me.DataSource = _dtbWTBuch

            ' A new PrintDocument's PrinterSettings start on the system default printer, so its
            ' name becomes the report's target printer.
            Dim oDrucker As New System.Drawing.Printing.PrintDocument
            Me.PrinterName = oDrucker.PrinterSettings.PrinterName
            oDrucker = Nothing

            ' Runs after binding, so the header labels are set once the report is constructed.
            FillReport()
        Catch ex As Exception
            MessageBox.Show("Fehler in rptWTBuch.New(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Function AddEventHandlers() As Boolean
        Try
            ' All seven date labels share one handler from clsFunctions that formats the bound
            ' value as a date just before the label prints.
            AddHandler txtEingangsdatum.BeforePrint, AddressOf clsFunctions.xrLabel_BeforePrint_Format_Date
            AddHandler txtAusgangsdatum.BeforePrint, AddressOf clsFunctions.xrLabel_BeforePrint_Format_Date
            AddHandler txtUeberlasser_Geburtsdatum.BeforePrint, AddressOf clsFunctions.xrLabel_BeforePrint_Format_Date
            AddHandler txtErwerber_Geburtsdatum.BeforePrint, AddressOf clsFunctions.xrLabel_BeforePrint_Format_Date
            AddHandler txtErwerber_EWB_Ausstellungsdatum.BeforePrint, AddressOf clsFunctions.xrLabel_BeforePrint_Format_Date
            AddHandler txtErwerber_EWB_GueltigVon.BeforePrint, AddressOf clsFunctions.xrLabel_BeforePrint_Format_Date
            AddHandler txtErwerber_EWB_GueltigBis.BeforePrint, AddressOf clsFunctions.xrLabel_BeforePrint_Format_Date
        Catch ex As Exception
            MessageBox.Show("Fehler in rptWTBuch.AddEventHandlers(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

    Friend Sub SetReportFilter(psId As String)
        Try

            ' Starts from an empty filter so that repeated calls replace the earlier filter rather
            ' than appending to it.
            Me.FilterString = String.Empty

            ' Belegung Filterstring
            If psId = String.Empty Then

            Else
                ' psId is inserted as written, so it must already be a comma-separated list; for
                ' example "3,7,12" gives "Id IN (3,7,12)".
                Me.FilterString &= "Id IN (" & psId & ")"
            End If

            ' Re-evaluates the bound rows against the new FilterString; an empty string leaves
            ' every row included.
            Me.ApplyFiltering()

        Catch ex As Exception
            MessageBox.Show("Fehler in rptWTBuch.SetReportFilter(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Friend Sub FillReport()
        Try

            Dim lsGrundlagen_Eigenbetriebsname As String = cBasics.sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(ENUM_INOGRUNDLAGEN.Eigen_Name))
            Dim lsGrundlagen_EigenWFF_BID As String = cBasics.sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(ENUM_INOGRUNDLAGEN.Eigen_NWRPID))
            Dim lsGrundlagen_EigenWFF_EID As String = cBasics.sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(ENUM_INOGRUNDLAGEN.Eigen_NWREID))

            If lsGrundlagen_Eigenbetriebsname <> String.Empty Then
                lblEigenName.Text = lsGrundlagen_Eigenbetriebsname
            Else
                lblEigenName.Text = String.Empty
            End If

            If lsGrundlagen_EigenWFF_BID <> String.Empty Then
                lblEigenNWRPID.Text = lsGrundlagen_EigenWFF_BID
            Else
                lblEigenNWRPID.Text = String.Empty
            End If

            If lsGrundlagen_EigenWFF_EID <> String.Empty Then
                lblEigenNWREID.Text = lsGrundlagen_EigenWFF_EID
            Else
                lblEigenNWREID.Text = String.Empty
            End If

        Catch ex As Exception
            MessageBox.Show("Fehler in rptWTBuch.FillReport(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

End Class
