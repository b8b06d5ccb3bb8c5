' Fills the report's controls before it is generated. FillReport reads the own company's master
' data, binds the counterparty, permit, date and remark controls to columns of the
' EVBEVIOWaHaWaffenbuch member of the report's DataSource, and then calls FillWaffenteile to fill
' the weapon-part slots from _dtbWaffenteile. The shared flag _bIstEingang, set through
' IstEingang, decides whether the Ueberlasser or the Erwerber columns are bound, so it must be set
' before FillReport runs. Both fill methods catch any exception and show it in a message box
' instead of passing it to the caller.
Imports Calrador.Common
Imports Calrador.Common.Functions

Partial Public Class rptWaffenbegleitschein
    Inherits DevExpress.XtraReports.UI.XtraReport

    ''' <summary>
    ''' Works in a fixed order: it reads the company values, binds the counterparty controls, writes
    ''' the company block and the print date, and only then fills the part slots. It reads
    ''' Me.DataSource and _dtbWaffenteile, so both should be assigned before it is called.
    ''' </summary>
    Friend Sub FillReport()
        Try
            ' Firmendaten holen
            Dim sFirmaName As String = cBasics.sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(1))
            Dim sFirmaStrasse As String = cBasics.sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(2))
            Dim sFirmaPLZ As String = cBasics.sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(3))
            Dim sFirmaOrt As String = cBasics.sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(4))
            Dim sFirmaLand As String = cBasics.sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(5))
            Dim sFirmaNWRID As String = cBasics.sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(32))
            Dim sFirmaNWR_Erlaubnis As String = cBasics.sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(33))

            ' The branch is taken once, when FillReport is called. Changing IstEingang afterwards
            ' does not rebind the controls. Both branches bind the same controls; only the column
            ' prefix and the date and remark columns differ (Eingangs… versus Ausgangs…).
            If _bIstEingang Then
                lblKundeLieferantInfo.Text = "Überlasser"
                ' Data members use the form "table.column", so each value is taken from the
                ' current EVBEVIOWaHaWaffenbuch row when the report is built, not at this point.
                txtAnrede.DataBindings.Add("Text", Me.DataSource, "EVBEVIOWaHaWaffenbuch.Ueberlasser_Anrede")
                txtFirma.DataBindings.Add("Text", Me.DataSource, "EVBEVIOWaHaWaffenbuch.Ueberlasser_Firma")
                txtVorname.DataBindings.Add("Text", Me.DataSource, "EVBEVIOWaHaWaffenbuch.Ueberlasser_Vorname")
                txtNachname.DataBindings.Add("Text", Me.DataSource, "EVBEVIOWaHaWaffenbuch.Ueberlasser_Nachname")
                txtNWRPersonId.DataBindings.Add("Text", Me.DataSource, "EVBEVIOWaHaWaffenbuch.Ueberlasser_NWRPersonID")
                txtStrasse.DataBindings.Add("Text", Me.DataSource, "EVBEVIOWaHaWaffenbuch.Ueberlasser_Strasse")
                txtPLZ.DataBindings.Add("Text", Me.DataSource, "EVBEVIOWaHaWaffenbuch.Ueberlasser_PLZ")
                txtOrt.DataBindings.Add("Text", Me.DataSource, "EVBEVIOWaHaWaffenbuch.Ueberlasser_Ort")
                txtLand.DataBindings.Add("Text", Me.DataSource, "EVBEVIOWaHaWaffenbuch.Ueberlasser_Land")
                tctxtErlaubnistyp.DataBindings.Add("Text", Me.DataSource, "EVBEVIOWaHaWaffenbuch.Ueberlasser_EWB")
                tctxtErlaubnisnr.DataBindings.Add("Text", Me.DataSource, "EVBEVIOWaHaWaffenbuch.Ueberlasser_EWB_Nummer")
                tctxtBehoerde.DataBindings.Add("Text", Me.DataSource, "EVBEVIOWaHaWaffenbuch.Ueberlasser_EWB_Ausstellungsbehoerde")
                tctxtNWRID.DataBindings.Add("Text", Me.DataSource, "EVBEVIOWaHaWaffenbuch.Ueberlasser_NWRErlaubnisID")
                tctxtGueltigBis.DataBindings.Add("Text", Me.DataSource, "EVBEVIOWaHaWaffenbuch.Ueberlasser_EWB_GueltigBis")
                txtDatumEingangAusgang.DataBindings.Add("Text", Me.DataSource, "EVBEVIOWaHaWaffenbuch.Eingangsdatum")
                txtBemerkung.DataBindings.Add("Text", Me.DataSource, "EVBEVIOWaHaWaffenbuch.Eingangsbemerkung")
            Else
                lblKundeLieferantInfo.Text = "Erwerber"
                txtAnrede.DataBindings.Add("Text", Me.DataSource, "EVBEVIOWaHaWaffenbuch.Erwerber_Anrede")
                txtFirma.DataBindings.Add("Text", Me.DataSource, "EVBEVIOWaHaWaffenbuch.Erwerber_Firma")
                txtVorname.DataBindings.Add("Text", Me.DataSource, "EVBEVIOWaHaWaffenbuch.Erwerber_Vorname")
                txtNachname.DataBindings.Add("Text", Me.DataSource, "EVBEVIOWaHaWaffenbuch.Erwerber_Nachname")
                txtNWRPersonId.DataBindings.Add("Text", Me.DataSource, "EVBEVIOWaHaWaffenbuch.Erwerber_NWRPersonID")
                txtStrasse.DataBindings.Add("Text", Me.DataSource, "EVBEVIOWaHaWaffenbuch.Erwerber_Strasse")
                txtPLZ.DataBindings.Add("Text", Me.DataSource, "EVBEVIOWaHaWaffenbuch.Erwerber_PLZ")
                txtOrt.DataBindings.Add("Text", Me.DataSource, "EVBEVIOWaHaWaffenbuch.Erwerber_Ort")
                txtLand.DataBindings.Add("Text", Me.DataSource, "EVBEVIOWaHaWaffenbuch.Erwerber_Land")
                tctxtErlaubnistyp.DataBindings.Add("Text", Me.DataSource, "EVBEVIOWaHaWaffenbuch.Erwerber_EWB")
                tctxtErlaubnisnr.DataBindings.Add("Text", Me.DataSource, "EVBEVIOWaHaWaffenbuch.Erwerber_EWB_Nummer")
                tctxtBehoerde.DataBindings.Add("Text", Me.DataSource, "EVBEVIOWaHaWaffenbuch.Erwerber_EWB_Ausstellungsbehoerde")
                tctxtNWRID.DataBindings.Add("Text", Me.DataSource, "EVBEVIOWaHaWaffenbuch.Erwerber_NWRErlaubnisID")
                tctxtGueltigBis.DataBindings.Add("Text", Me.DataSource, "EVBEVIOWaHaWaffenbuch.Erwerber_EWB_GueltigBis")
                txtDatumEingangAusgang.DataBindings.Add("Text", Me.DataSource, "EVBEVIOWaHaWaffenbuch.Ausgangsdatum")
                txtBemerkung.DataBindings.Add("Text", Me.DataSource, "EVBEVIOWaHaWaffenbuch.Ausgangsbemerkung")
            End If

            ' Prints the day the report is filled in the day.month.four-digit-year form, not the
            ' entry or exit date of the record.
            lblDatumJetzt.Text = Date.Today.ToString("dd.MM.yyyy")
            txtEigenNameFirma.Text = sFirmaName
            txtEigenNWRID.Text = sFirmaNWRID
            txtEigenStrasse.Text = sFirmaStrasse
            txtEigenPLZ.Text = sFirmaPLZ
            txtEigenOrt.Text = sFirmaOrt
            txtEigenLand.Text = sFirmaLand
            txtEigenNWRErlaubnisID.Text = sFirmaNWR_Erlaubnis

            ' Guards FillWaffenteile, which reads Rows(0) without a check. With no parts table, or
            ' an empty one, the slots keep their designer text.
            If _dtbWaffenteile IsNot Nothing AndAlso _dtbWaffenteile.Rows.Count > 0 Then
                FillWaffenteile()
            End If
        Catch ex As Exception
            ' Any failure ends the remaining steps, but the report keeps whatever was already set,
            ' so it can still be shown in part.
            MessageBox.Show("Fehler in rptWaffenbegleitschein.FillReport(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Copies the part name, serial number and NWR part ID of up to four rows into the four fixed
    ''' slot groups, where row index n fills the slot numbered n+1. It needs at least one row; on an
    ''' empty table Rows(0) throws and the error goes to the message box.
    ''' </summary>
    Friend Sub FillWaffenteile()
        Try
            txtWT1.Text = cBasics.sConvertToString(_dtbWaffenteile.Rows(0).Item("NWRWesentlichesWaffenteil"))
            txtSNWT1.Text = cBasics.sConvertToString(_dtbWaffenteile.Rows(0).Item("Seriennummer"))
            txtNWRWT1.Text = cBasics.sConvertToString(_dtbWaffenteile.Rows(0).Item("NWRWaffenteilID"))

            ' Each deeper row is read only when the count allows it. For example, with 3 rows
            ' slots 1 to 3 are filled and slot 4 keeps its designer text. Rows past the fourth are
            ' never printed.
            If _dtbWaffenteile.Rows.Count > 1 Then
                txtWT2.Text = cBasics.sConvertToString(_dtbWaffenteile.Rows(1).Item("NWRWesentlichesWaffenteil"))
                txtSNWT2.Text = cBasics.sConvertToString(_dtbWaffenteile.Rows(1).Item("Seriennummer"))
                txtNWRWT2.Text = cBasics.sConvertToString(_dtbWaffenteile.Rows(1).Item("NWRWaffenteilID"))

                If _dtbWaffenteile.Rows.Count > 2 Then
                    txtWT3.Text = cBasics.sConvertToString(_dtbWaffenteile.Rows(2).Item("NWRWesentlichesWaffenteil"))
                    txtSNWT3.Text = cBasics.sConvertToString(_dtbWaffenteile.Rows(2).Item("Seriennummer"))
                    txtNWRWT3.Text = cBasics.sConvertToString(_dtbWaffenteile.Rows(2).Item("NWRWaffenteilID"))

                    If _dtbWaffenteile.Rows.Count > 3 Then
                        txtWT4.Text = cBasics.sConvertToString(_dtbWaffenteile.Rows(3).Item("NWRWesentlichesWaffenteil"))
                        txtSNWT4.Text = cBasics.sConvertToString(_dtbWaffenteile.Rows(3).Item("Seriennummer"))
                        txtNWRWT4.Text = cBasics.sConvertToString(_dtbWaffenteile.Rows(3).Item("NWRWaffenteilID"))
                    End If
                End If
            End If
        Catch ex As Exception
            ' Slots that were already filled stay set when a later row fails, for example because
            ' a column name is missing.
            MessageBox.Show("Fehler in rptWaffenbegleitschein.FillWaffenteile(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' True selects the Ueberlasser columns and the Eingang date and remark in FillReport. False
    ''' selects the Erwerber columns and the Ausgang date and remark.
    ''' </summary>
    Public Property IstEingang As Boolean
        Get
            Return _bIstEingang
        End Get
        Set(value As Boolean)
            _bIstEingang = value
        End Set
    End Property
End Class
