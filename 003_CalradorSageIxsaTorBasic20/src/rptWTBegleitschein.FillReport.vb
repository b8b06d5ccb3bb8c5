' Fills a DevExpress report with one party's details, the issuing company's details, today's date
' and up to four item rows. The IstEingang flag picks which set of columns feeds the shared party
' controls: the Ueberlasser_ columns with the Eingang date and remark when true, and the Erwerber_
' columns with the Ausgang date and remark when false. The company fields come as plain text from
' clsEVBEVIOGrundlagen. The item rows are copied from _dtbSubWTBuch by FillWaffenteile.
' IstEingang, DataSource and _dtbSubWTBuch must all be set before FillReport runs, because the
' bindings and row copies are made only at that moment.
Imports Calrador.Common.Functions
Imports DevExpress.XtraReports.UI

Partial Public Class rptWTBegleitschein
    Inherits DevExpress.XtraReports.UI.XtraReport

#Region "#Declarations"

#End Region

#Region "#Report"

    ''' <summary>
    ''' Each call adds new bindings to the controls rather than replacing earlier ones. Any
    ''' exception is shown in a message box and swallowed, so the report still renders with whatever
    ''' was filled before the failure.
    ''' </summary>
    Friend Sub FillReport()
        Try
            'Daten der ausstellenden Firma
            Dim sEigenNameFirma As String = cBasics.sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(1))
            ' Each key read from GetGrundlagen feeds one issuer text box below: key 1 goes to the
            ' firm name, keys 2 to 5 to the address, and keys 32 and 33 to the two NWR fields.
            ' sConvertToString turns the returned value into text before it is shown.
            Dim sEigenStrasse As String = cBasics.sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(2))
            Dim sEigenPLZ As String = cBasics.sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(3))
            Dim sEigenOrt As String = cBasics.sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(4))
            Dim sEigenLand As String = cBasics.sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(5))
            Dim sEigenNWRID As String = cBasics.sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(32))
            Dim sEigenNWRErlaubnisID As String = cBasics.sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(33))

            ' Both branches bind the same controls, so the layout stays the same and only the
            ' caption and source columns differ. Each path is resolved against DataSource, which
            ' therefore has to expose a member named EVBEVIOWaHaWTBuch.
            If _bIstEingang = True Then
                lblKundeLieferantInfo.Text = "Überlasser"
                txtAnrede.DataBindings.Add("Text", Me.DataSource, "EVBEVIOWaHaWTBuch.Ueberlasser_Anrede")
                txtFirma.DataBindings.Add("Text", Me.DataSource, "EVBEVIOWaHaWTBuch.Ueberlasser_Firma")
                txtVorname.DataBindings.Add("Text", Me.DataSource, "EVBEVIOWaHaWTBuch.Ueberlasser_Vorname")
                txtNachname.DataBindings.Add("Text", Me.DataSource, "EVBEVIOWaHaWTBuch.Ueberlasser_Nachname")
                txtNWRPersonId.DataBindings.Add("Text", Me.DataSource, "EVBEVIOWaHaWTBuch.Ueberlasser_NWRPersonID")
                txtStrasse.DataBindings.Add("Text", Me.DataSource, "EVBEVIOWaHaWTBuch.Ueberlasser_Strasse")
                txtPLZ.DataBindings.Add("Text", Me.DataSource, "EVBEVIOWaHaWTBuch.Ueberlasser_PLZ")
                txtOrt.DataBindings.Add("Text", Me.DataSource, "EVBEVIOWaHaWTBuch.Ueberlasser_Ort")
                txtLand.DataBindings.Add("Text", Me.DataSource, "EVBEVIOWaHaWTBuch.Ueberlasser_Land")
                tctxtErlaubnistyp.DataBindings.Add("Text", Me.DataSource, "EVBEVIOWaHaWTBuch.Ueberlasser_EWB")
                tctxtErlaubnisnr.DataBindings.Add("Text", Me.DataSource, "EVBEVIOWaHaWTBuch.Ueberlasser_EWB_Nummer")
                tctxtBehoerde.DataBindings.Add("Text", Me.DataSource, "EVBEVIOWaHaWTBuch.Ueberlasser_EWB_Ausstellungsbehoerde")
                tctxtNWRID.DataBindings.Add("Text", Me.DataSource, "EVBEVIOWaHaWTBuch.Ueberlasser_NWRErlaubnisID")
                tctxtGueltigBis.DataBindings.Add("Text", Me.DataSource, "EVBEVIOWaHaWTBuch.Ueberlasser_EWB_GueltigBis")
                txtDatumEingangAusgang.DataBindings.Add("Text", Me.DataSource, "EVBEVIOWaHaWTBuch.Eingangsdatum")
                txtBemerkung.DataBindings.Add("Text", Me.DataSource, "EVBEVIOWaHaWTBuch.Eingangsbemerkung")
            Else
                ' With IstEingang false, including when it was never set, the same fields show the
                ' Erwerber side, and the date and remark come from the Ausgang columns.
                lblKundeLieferantInfo.Text = "Erwerber"
                txtAnrede.DataBindings.Add("Text", Me.DataSource, "EVBEVIOWaHaWTBuch.Erwerber_Anrede")
                txtFirma.DataBindings.Add("Text", Me.DataSource, "EVBEVIOWaHaWTBuch.Erwerber_Firma")
                txtVorname.DataBindings.Add("Text", Me.DataSource, "EVBEVIOWaHaWTBuch.Erwerber_Vorname")
                txtNachname.DataBindings.Add("Text", Me.DataSource, "EVBEVIOWaHaWTBuch.Erwerber_Nachname")
                txtNWRPersonId.DataBindings.Add("Text", Me.DataSource, "EVBEVIOWaHaWTBuch.Erwerber_NWRPersonID")
                txtStrasse.DataBindings.Add("Text", Me.DataSource, "EVBEVIOWaHaWTBuch.Erwerber_Strasse")
                txtPLZ.DataBindings.Add("Text", Me.DataSource, "EVBEVIOWaHaWTBuch.Erwerber_PLZ")
                txtOrt.DataBindings.Add("Text", Me.DataSource, "EVBEVIOWaHaWTBuch.Erwerber_Ort")
                txtLand.DataBindings.Add("Text", Me.DataSource, "EVBEVIOWaHaWTBuch.Erwerber_Land")
                tctxtErlaubnistyp.DataBindings.Add("Text", Me.DataSource, "EVBEVIOWaHaWTBuch.Erwerber_EWB")
                tctxtErlaubnisnr.DataBindings.Add("Text", Me.DataSource, "EVBEVIOWaHaWTBuch.Erwerber_EWB_Nummer")
                tctxtBehoerde.DataBindings.Add("Text", Me.DataSource, "EVBEVIOWaHaWTBuch.Erwerber_EWB_Ausstellungsbehoerde")
                tctxtNWRID.DataBindings.Add("Text", Me.DataSource, "EVBEVIOWaHaWTBuch.Erwerber_NWRErlaubnisID")
                tctxtGueltigBis.DataBindings.Add("Text", Me.DataSource, "EVBEVIOWaHaWTBuch.Erwerber_EWB_GueltigBis")
                txtDatumEingangAusgang.DataBindings.Add("Text", Me.DataSource, "EVBEVIOWaHaWTBuch.Ausgangsdatum")
                txtBemerkung.DataBindings.Add("Text", Me.DataSource, "EVBEVIOWaHaWTBuch.Ausgangsbemerkung")
            End If

            ' Uses the local date with no time part, as two-digit day and month and a four-digit
            ' year, separated by dots.
            lblDatumJetzt.Text = Date.Today.ToString("dd.MM.yyyy")
            txtEigenNameFirma.Text = sEigenNameFirma
            txtEigenNWRID.Text = sEigenNWRID
            txtEigenStrasse.Text = sEigenStrasse
            txtEigenPLZ.Text = sEigenPLZ
            txtEigenOrt.Text = sEigenOrt
            txtEigenLand.Text = sEigenLand
            txtEigenNWRErlaubnisID.Text = sEigenNWRErlaubnisID

            ' Skipping the call when the table is Nothing or empty leaves all item slots as
            ' designed. Calling FillWaffenteile directly with no rows would fail at Rows(0).
            If Not _dtbSubWTBuch Is Nothing AndAlso _dtbSubWTBuch.Rows.Count > 0 Then
                FillWaffenteile()
            End If

        Catch ex As Exception
            ' The message names the method, which helps place the failure. Execution then returns
            ' normally to the caller.
            MessageBox.Show("Fehler in rptWTBegleitschein.FillReport(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Copies three columns from each of the first four rows into the fixed slots 1 to 4. The
    ''' nested count checks stop at the last row present, so with three rows slots 1 to 3 are filled
    ''' and slot 4 keeps its designed text. Rows after the fourth never appear on the report.
    ''' </summary>
    Friend Sub FillWaffenteile()
        Try
            txtWT1.Text = cBasics.sConvertToString(_dtbSubWTBuch.Rows(0)("NWRWesentlichesWaffenteil"))
            txtSNWT1.Text = cBasics.sConvertToString(_dtbSubWTBuch.Rows(0)("Seriennummer"))
            txtNWRWT1.Text = cBasics.sConvertToString(_dtbSubWTBuch.Rows(0)("NWRWaffenteilID"))

            If _dtbSubWTBuch.Rows.Count > 1 Then
                txtWT2.Text = cBasics.sConvertToString(_dtbSubWTBuch.Rows(1)("NWRWesentlichesWaffenteil"))
                txtSNWT2.Text = cBasics.sConvertToString(_dtbSubWTBuch.Rows(1)("Seriennummer"))
                txtNWRWT2.Text = cBasics.sConvertToString(_dtbSubWTBuch.Rows(1)("NWRWaffenteilID"))

                If _dtbSubWTBuch.Rows.Count > 2 Then
                    txtWT3.Text = cBasics.sConvertToString(_dtbSubWTBuch.Rows(2)("NWRWesentlichesWaffenteil"))
                    txtSNWT3.Text = cBasics.sConvertToString(_dtbSubWTBuch.Rows(2)("Seriennummer"))
                    txtNWRWT3.Text = cBasics.sConvertToString(_dtbSubWTBuch.Rows(2)("NWRWaffenteilID"))

                    If _dtbSubWTBuch.Rows.Count > 3 Then
                        txtWT4.Text = cBasics.sConvertToString(_dtbSubWTBuch.Rows(3)("NWRWesentlichesWaffenteil"))
                        txtSNWT4.Text = cBasics.sConvertToString(_dtbSubWTBuch.Rows(3)("Seriennummer"))
                        txtNWRWT4.Text = cBasics.sConvertToString(_dtbSubWTBuch.Rows(3)("NWRWaffenteilID"))
                    End If
                End If
            End If

        Catch ex As Exception
            ' This handler is separate from the one in FillReport, so an error here is reported on
            ' its own. The remaining steps of FillReport have already run by this point.
            MessageBox.Show("Fehler in rptWaffenbegleitschein.FillWaffenteile(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Only read when FillReport chooses its bindings, so a change after that call does not switch
    ''' the bindings already on the controls.
    ''' </summary>
    Public Property IstEingang() As Boolean
        Get
            Return _bIstEingang
        End Get
        Set(bValue As Boolean)
            _bIstEingang = bValue
        End Set
    End Property

#End Region

End Class
