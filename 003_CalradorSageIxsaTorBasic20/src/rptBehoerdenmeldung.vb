' Builds an authority notification report over a weapons-register DataTable that the caller passes
' to the constructor. The constructor loads the designer layout, attaches date formatting to five
' labels, binds the table, targets the default printer, fills header texts from GetGrundlagen
' values and My.Settings, and then applies a special layout if one is configured. Callers can
' later narrow the printed rows with SetReportFilter. Each helper catches its own exceptions and
' shows a German message box, so a failing helper does not stop the steps after it.
Imports System.Drawing.Printing
Imports DevExpress.XtraReports.UI

Imports Calrador.Common.Functions.cBasics

Imports Calrador.Sage.IxsaTor.Basic20.clsFunctions
Imports Calrador.Sage.IxsaTor.Basic20.clsEVBEVIOGrundlagen

Partial Public Class rptBehoerdenmeldung
    ''' <summary>
    ''' Caller's table, also set as the report's DataSource, so SetReportFilter works on these rows;
    ''' that filter needs an LfdNr column.
    ''' </summary>
    Private _dtbWaffenbuch As DataTable = Nothing

#Region "Constructors"
    ''' <summary>
    ''' Reportinstanz mit übergebenem Datatable erzeugen
    ''' </summary>
    ''' <param name="pdtData"></param>
    ''' <remarks></remarks>
    Friend Sub New(pdtData As DataTable)
        Try
            ' Must run before AddEventHandlers and FillReport, because both of them use the label
            ' controls that the designer creates.
            Me.InitializeComponent()
            Me.AddEventHandlers()

            _dtbWaffenbuch = pdtData

            Me.DataSource = _dtbWaffenbuch

            ' A new PrintDocument carries the system default printer in its settings, so the
            ' report is aimed at that printer.
            Dim prn As New PrintDocument
            Me.PrinterName = prn.PrinterSettings.PrinterName
            prn = Nothing

            Me.FillReport()

            Me.CheckForSonderlayout()

        Catch ex As Exception
            MessageBox.Show("Fehler in rptBehoerdenmeldung.New(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
#End Region

#Region "Constructor Helper"
    ''' <summary>
    ''' Ereignishandler hinzufügen
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function AddEventHandlers() As Boolean
        Try
            ' Each of these labels goes through the shared handler just before printing, so its
            ' bound value is shown as a date.
            AddHandler Me.xrlErwerber_Geburtsdatum.BeforePrint, AddressOf xrLabel_BeforePrint_Format_Date
            AddHandler Me.xrlErwerber_EWB_Ausstellungsdatum.BeforePrint, AddressOf xrLabel_BeforePrint_Format_Date
            AddHandler Me.xrlErwerber_EWB_GueltigVon.BeforePrint, AddressOf xrLabel_BeforePrint_Format_Date
            AddHandler Me.xrlErwerber_EWB_GueltigBis.BeforePrint, AddressOf xrLabel_BeforePrint_Format_Date
            AddHandler Me.xrlAusgangsdatum.BeforePrint, AddressOf xrLabel_BeforePrint_Format_Date
        Catch ex As Exception
            MessageBox.Show("Fehler in rptBehoerdenmeldung.AddEventHandlers(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

    ''' <summary>
    ''' Reporteintrag ausfüllen (für gesamte Liste bzw. oberen Bereich bei Einzellisten)
    ''' </summary>
    ''' <remarks></remarks>
    Friend Sub FillReport()
        Dim curDate As DateTime

        Try
            curDate = DateTime.Now()

            ' Sender line joins GetGrundlagen values 1, 2, 5, 3 and 4 in that order; values 5 and
            ' 3 are joined by a bare hyphen, the rest by spaced dashes.
            Me.xrlAbsender.Text = sConvertToString(GetGrundlagen(1)) + " - " + sConvertToString(GetGrundlagen(2)) + " - " + sConvertToString(GetGrundlagen(5)) + "-" + sConvertToString(GetGrundlagen(3)) + " - " + sConvertToString(GetGrundlagen(4))
            ' Value 4 comes before today's date in dd.MM.yyyy form, e.g. a run on 5 March prints
            ' "<value 4>, 05.03." followed by the year.
            Me.xrlDatum.Text = sConvertToString(GetGrundlagen(4)) + ", " + curDate.ToString("dd.MM.yyyy")
            Me.xrlOrtDatum.Text = sConvertToString(GetGrundlagen(4)) + ", " + curDate.ToString("dd.MM.yyyy")

            Me.xrlCalrador.Text = "Erstellt am " + curDate.ToString("dd.MM.yyyy") + " mit der Waffenbuchsoftware ""CALRADOR IxsaTor Basic"" - Infos im Web unter www.waffenbuch.example"

            ' Only "AT" selects the Austrian legal reference and register wording; "DE" and any
            ' other or empty setting get the German wording.
            Select Case My.Settings.MELDUNG_Typ
                Case "DE"
                    Me.xrlBetreff.Text = "Waffenerwerbsnachweis - Meldung des Überlassens gem. WaffG §34 Abs. 2"
                    Me.xrlText.Text = "Der Erwerb wurde in die Erwerbsberechtigung eingetragen."
                Case "AT"
                    Me.xrlBetreff.Text = "Waffenerwerbsnachweis - Meldung des Überlassens gem. WaffG § 28"
                    Me.xrlText.Text = "Der Erwerb wurde in das Zentrale Waffenregister (ZWR) eingetragen."
                Case Else
                    Me.xrlBetreff.Text = "Waffenerwerbsnachweis - Meldung des Überlassens gem. WaffG §34 Abs. 2"
                    Me.xrlText.Text = "Der Erwerb wurde in die Erwerbsberechtigung eingetragen."
            End Select

            ' The closing text is shown only when value 7 converts to a nonzero integer; 0 hides
            ' it.
            If nConvertToInteger(GetGrundlagen(7)) <> 0 Then
                Me.xrlText.Visible = True
            Else
                Me.xrlText.Visible = False
            End If

        Catch ex As Exception
            MessageBox.Show("Fehler in rptBehoerdenmeldung.FillReport(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Sonderlayouteinstellungen anwenden
    ''' </summary>
    ''' <remarks></remarks>
    Friend Sub CheckForSonderlayout()
        Dim sReportSelected As String

        Try
            ' Value 8 must match "Sonderlayout 1" exactly, including case; any other value keeps
            ' the default layout.
            sReportSelected = sConvertToString(GetGrundlagen(8))

            If sReportSelected = "Sonderlayout 1" Then
                Call Me.ApplySonderlayout1()
            End If

        Catch ex As Exception
            MessageBox.Show("Fehler in rptBehoerdenmeldung.CheckForSonderlayout(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Änderungen für Sonderlayout1
    ''' </summary>
    ''' <remarks></remarks>
    Friend Sub ApplySonderlayout1()
        Try

            ' Keeps the label's left edge and moves it down by 2400 report units, e.g. a top of
            ' 150 becomes 2550.
            Me.xrlCalrador.LocationF = New DevExpress.Utils.PointFloat(Me.xrlCalrador.LeftF, Me.xrlCalrador.TopF + 2400)
            ' Hides the sender, place/date, both lines and the signature caption; the subject and
            ' xrlText stay as FillReport left them.
            Me.xrlAbsender.Visible = False

            Me.xrlOrtDatum.Visible = False
            Me.xrlOrtDatumLabel.Visible = False
            Me.xrLinie1.Visible = False
            Me.xrLinie2.Visible = False
            Me.xrlUnterschriftLabel.Visible = False
        Catch ex As Exception
            MessageBox.Show("Fehler in rptBehoerdenmeldung.ApplySonderlayout1(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Reportdatasource filtern
    ''' </summary>
    ''' <remarks></remarks>
    Friend Sub SetReportFilter(psLfdNr As String)
        Try
            ' Cleared first so that a repeated call replaces an earlier filter instead of
            ' appending to it; an empty argument therefore prints all rows.
            Me.FilterString = String.Empty

            ' wenn Behördenmeldung zu einzelnen Waffen gedruckt werden
            ' soll, wird der Filter auf die laufenden Nummern gesetzt
            If psLfdNr <> String.Empty Then
                ' psLfdNr is inserted as written, e.g. "3,7" yields "LfdNr IN (3,7)".
                Me.FilterString &= "LfdNr IN (" & psLfdNr & ")"
            End If

            ' Re-evaluates the DataSource rows against the new FilterString.
            Me.ApplyFiltering()

        Catch ex As Exception
            MessageBox.Show("Fehler in rptBehoerdenmeldung.SetReportFilter(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
#End Region
End Class
