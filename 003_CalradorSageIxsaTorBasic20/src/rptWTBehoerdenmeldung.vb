' Defines a report whose rows come from a DataTable passed to the constructor, with header and
' footer labels filled from clsEVBEVIOGrundlagen values and the current date. The constructor runs
' the steps in a fixed order: it builds the designer controls, attaches date handlers, binds the
' data and records the printer, then calls FillReport and finally CheckForSonderlayout. That last
' step may hide or move labels that FillReport has already set. After construction, callers can
' use SetReportFilter to narrow the bound rows by Id. Each method catches its own exceptions and
' shows a message box instead of rethrowing.
Imports Calrador.Common.Functions

Public Class rptWTBehoerdenmeldung

    '------------------------------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------------------------------
    Private _dtbWaffenteilebuch As DataTable = Nothing
    '------------------------------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------------------------------


#Region "New(), AddEventHandlers() ..."

    ''' <summary>
    ''' InitializeComponent must come first because every later step uses the designer-created
    ''' labels. CheckForSonderlayout runs after FillReport so the layout changes act on labels that
    ''' are already filled. Since errors are only shown, a failure can leave the report partly set
    ''' up.
    ''' </summary>
    Friend Sub New(ByVal pdtData As DataTable)
        Try
            InitializeComponent()
            AddEventHandlers()
            _dtbWaffenteilebuch = pdtData
            Me.DataSource = _dtbWaffenteilebuch
            'Save Printer to give possibility delivering settings
            Dim oPrintDocument As New Drawing.Printing.PrintDocument
            ' The printer name is copied from a new PrintDocument's settings, so the report
            ' targets that printer unless a caller changes PrinterName.
            Me.PrinterName = oPrintDocument.PrinterSettings.PrinterName
            oPrintDocument = Nothing
            FillReport()
            CheckForSonderlayout()
        Catch ex As Exception
            MessageBox.Show("Fehler in rptWTBehoerdenmeldung.New(): " + ex.Message, "Fehler", _
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Attaches the same clsFunctions handler to the BeforePrint event of five date labels, so the
    ''' handler runs on every print pass rather than once at construction.
    ''' </summary>
    Private Function AddEventHandlers() As Boolean

        Try
            AddHandler Me.xrlErwerber_Geburtsdatum.BeforePrint, AddressOf clsFunctions.xrLabel_BeforePrint_Format_Date
            AddHandler Me.xrlErwerber_EWB_Ausstellungsdatum.BeforePrint, AddressOf clsFunctions.xrLabel_BeforePrint_Format_Date
            AddHandler Me.xrlErwerber_EWB_GueltigVon.BeforePrint, AddressOf clsFunctions.xrLabel_BeforePrint_Format_Date
            AddHandler Me.xrlErwerber_EWB_GueltigBis.BeforePrint, AddressOf clsFunctions.xrLabel_BeforePrint_Format_Date
            AddHandler Me.xrlAusgangsdatum.BeforePrint, AddressOf clsFunctions.xrLabel_BeforePrint_Format_Date
        Catch ex As Exception
            MessageBox.Show("Fehler in rptWTBehoerdenmeldung.AddEventHandlers(): " + ex.Message, "Fehler", _
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Function

#End Region

#Region "Report ausfüllen, Sonderlayout prüfen und ggfs. anwenden"

    Friend Sub FillReport()

        Try
            ' Now is read once, so all three date labels show the same day even if filling crosses
            ' midnight.
            Dim aktDate As DateTime = DateTime.Now
            ' The values are joined in the order 1, 2, 5, 3, 4. Values 5 and 3 are separated by
            ' "-" without spaces, while every other pair uses " - ".
            xrlAbsender.Text = cBasics.sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(1)) + " - " + _
                                cBasics.sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(2)) + " - " + _
                                cBasics.sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(5)) + "-" + _
                                cBasics.sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(3)) + " - " + _
                                cBasics.sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(4))
            xrlDatum.Text = cBasics.sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(4)) + ", " + _
                            aktDate.ToString("dd.MM.yyyy")
            xrlOrtDatum.Text = cBasics.sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(4)) + ", " + _
                            aktDate.ToString("dd.MM.yyyy")
            xrlCalrador.Text = "Erstellt am " + aktDate.ToString("dd.MM.yyyy") + " mit der Waffenbuchsoftware ""CALRADOR IxsaTor Basic"" - Infos im Web unter www.waffenbuch.example"

            ' Only "AT" produces different subject and body text. "DE", an empty setting or any
            ' unknown value all fall through to the same German wording.
            Select Case My.Settings.MELDUNG_Typ
                Case "DE"
                    xrlBetreff.Text = "Waffenerwerbsnachweis - Meldung des Überlassens gem. WaffG §34 Abs. 2"
                    xrlText.Text = "Der Erwerb wurde in die Erwerbsberechtigung eingetragen."
                Case "AT"
                    xrlBetreff.Text = "Waffenerwerbsnachweis - Meldung des Überlassens gem. WaffG § 28"
                    xrlText.Text = "Der Erwerb wurde in das Zentrale Waffenregister (ZWR) eingetragen."

                Case Else
                    xrlBetreff.Text = "Waffenerwerbsnachweis - Meldung des Überlassens gem. WaffG §34 Abs. 2"
                    xrlText.Text = "Der Erwerb wurde in die Erwerbsberechtigung eingetragen."
            End Select

            ' Body visibility depends on value 7, independent of the country branch. For example,
            ' a converted result of 1 shows xrlText and 0 hides it.
            If cBasics.nConvertToInteger(clsEVBEVIOGrundlagen.GetGrundlagen(7)) <> 0 Then
                xrlText.Visible = True
            Else
                xrlText.Visible = False
            End If

        Catch ex As Exception
            MessageBox.Show("Fehler in rptWTBehoerdenmeldung.FillReport(): " + ex.Message, "Fehler", _
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Friend Sub CheckForSonderlayout()

        Try
            ' The value is compared as an exact string. Only "Sonderlayout 1" changes the layout,
            ' and any other text, including empty, keeps the default layout.
            Dim sReportSelected As String = cBasics.sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(8))
            Select Case sReportSelected
                Case "Sonderlayout 1"
                    ApplySonderLayout1()
                Case Else
            End Select
        Catch ex As Exception
            MessageBox.Show("Fehler in rptWTBehoerdenmeldung.CheckForSonderlayout(): " + ex.Message, "Fehler", _
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Friend Sub ApplySonderLayout1()

        Try
            '2x Calrador darunter
            xrlCalrador.LocationF = New DevExpress.Utils.PointFloat(xrlCalrador.LeftF, xrlCalrador.TopF + 2400)

            '2x Absender aus
            xrlAbsender.Visible = False

            '2 x Ort, Datum aus
            xrlOrtDatum.Visible = False
            xrlOrtDatumLabel.Visible = False

            ' 2x Trennlinie aus
            xrLinie1.Visible = False
            xrLinie2.Visible = False

            ' 2x Unterschrift aus
            xrlUnterschriftLabel.Visible = False

        Catch ex As Exception
            MessageBox.Show("Fehler in rptWTBehoerdenmeldung.ApplySonderLayout1(): " + ex.Message, "Fehler", _
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

#End Region

    ''' <summary>
    ''' psId is inserted verbatim into an IN list, so it must be a comma-separated list of Ids. For
    ''' example, "3,7" gives "Id IN (3,7)", while an empty string clears the filter and shows all
    ''' rows.
    ''' </summary>
    Friend Sub SetReportFilter(ByVal psId As String)

        Try
            ' Resetting the filter first means each call replaces the previous filter instead of
            ' extending it.
            Me.FilterString = String.Empty
            If psId <> String.Empty Then
                Me.FilterString = Me.FilterString + "Id IN (" + psId + ")"
            End If
            Me.ApplyFiltering()

        Catch ex As Exception
            MessageBox.Show("Fehler in rptWTBehoerdenmeldung.SetReportFilter(): " + ex.Message, "Fehler", _
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub


End Class
