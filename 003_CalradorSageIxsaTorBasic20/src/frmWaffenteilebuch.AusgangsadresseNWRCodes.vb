' Fills the acquirer fields of the weapon parts book form from a chosen address and, where
' available, from a chosen permit, and looks up values in the XWaffeKatalog table. Ausgangsadresse
' runs two dialogs in order: first the address choice, then, only when
' clsFunctions.CheckBerechtigungen is True for that address Id, the permit choice, whose values
' override or add to the address data. The three NWR helpers each open the connection through
' clsFunctions.bSQLConnect, read a single column through SQLData.GetStringFromDB and close it in
' Finally. Any exception in these methods is shown in a message box rather than passed on.
Imports Calrador.Sage.IxsaTor.ConnectorNWR

Partial Public Class frmWaffenteilebuch
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Prozeduren"

    Private Function Ausgangsadresse() As Boolean
        Try
            Dim fAdre As New frmAdressauswahl
            ' The form's DialogResult is read only after this call returns, so the fields are
            ' filled only when the dialog was closed with OK and an address came back.
            Dim cAdresse As clsAdresse = fAdre.Adressauswahl

            If fAdre.DialogResult = System.Windows.Forms.DialogResult.OK Then
                If Not cAdresse Is Nothing Then
                    cboErwerber_Anrede.Text = cAdresse.Anrede
                    txtErwerber_Firma.Text = cAdresse.Firmenname
                    txtErwerber_Vorname.Text = cAdresse.Vorname
                    txtErwerber_Nachname.Text = cAdresse.Nachname
                    txtErwerber_Strasse.Text = cAdresse.Strasse
                    txtErwerber_Postfach.Text = cAdresse.Postfach
                    txtErwerber_PLZ.Text = cAdresse.PLZ
                    txtErwerber_Ort.Text = cAdresse.Ort
                    txtErwerber_Land.Text = cAdresse.Land

                    ' A state code selects the row whose StaatCode column matches it, and an empty
                    ' code clears the lookup editor.
                    If cAdresse.NWRStaatCode <> String.Empty Then
                        lueErwerber_NWRStaatCode.ItemIndex = lueErwerber_NWRStaatCode.Properties.GetDataSourceRowIndex("StaatCode", cAdresse.NWRStaatCode)
                    Else
                        lueErwerber_NWRStaatCode.EditValue = String.Empty
                    End If

                    ' Nothing compared with a date means its default value, so both that minimum
                    ' value and DateTime.MaxValue count as no date and clear the editor.
                    If cAdresse.Geburtsdatum <> Nothing AndAlso
                       cAdresse.Geburtsdatum <> DateTime.MaxValue Then
                        dteErwerber_Geburtsdatum.EditValue = cAdresse.Geburtsdatum
                    Else
                        dteErwerber_Geburtsdatum.EditValue = Nothing
                    End If

                    txtErwerber_Geburtsort.Text = cAdresse.Geburtsort
                    txtErwerber_NWRPersonID.Text = cAdresse.NWRPersonID
                    txtErwerber_NWRErlaubnisID.Text = cAdresse.NWRErlaubnisID

                    ' The permit dialog opens only when the check for this address Id returns
                    ' True, and its values are written only on OK.
                    If clsFunctions.CheckBerechtigungen(cAdresse.Id) = True Then
                        Dim fBerechtigung As New frmBerechtigungsauswahl(cAdresse.Id)
                        Dim cBerechtigung As clsBerechtigung = fBerechtigung.Berechtigungsauswahl

                        If fBerechtigung.DialogResult = System.Windows.Forms.DialogResult.OK Then
                            ' This replaces the permit ID taken from the address, so a chosen
                            ' permit takes priority.
                            txtErwerber_NWRErlaubnisID.Text = cBerechtigung.NWRErlaubnisId
                            txtErwerber_EWB.Text = cBerechtigung.EWB
                            txtErwerber_EWB_Nummer.Text = cBerechtigung.EWBNummer
                            txtErwerber_EWB_Ausstellungsbehoerde.Text = cBerechtigung.Ausstellungsbehoerde

                            ' The date rule used for the birth date applies to each permit date:
                            ' the default value and DateTime.MaxValue both give an empty editor.
                            If cBerechtigung.Ausstellungsdatum <> Nothing AndAlso
                               cBerechtigung.Ausstellungsdatum <> DateTime.MaxValue Then
                                dteErwerber_EWB_Ausstellungsdatum.EditValue = cBerechtigung.Ausstellungsdatum
                            Else
                                dteErwerber_EWB_Ausstellungsdatum.EditValue = Nothing
                            End If

                            If cBerechtigung.GueltigVon <> Nothing AndAlso
                               cBerechtigung.GueltigVon <> DateTime.MaxValue Then
                                dteErwerber_EWB_GueltigVon.EditValue = cBerechtigung.GueltigVon
                            Else
                                dteErwerber_EWB_GueltigVon.EditValue = Nothing
                            End If

                            If cBerechtigung.GueltigBis <> Nothing AndAlso
                               cBerechtigung.GueltigBis <> DateTime.MaxValue Then
                                dteErwerber_EWB_GueltigBis.EditValue = cBerechtigung.GueltigBis
                            Else
                                dteErwerber_EWB_GueltigBis.EditValue = Nothing
                            End If
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.Ausgangsadresse(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function


    ''' <summary>
    ''' Returns the xw_Code for a code name. With sShortName "Land", the filter accepts rows whose
    ''' short name is "Land" or "LandCode". An empty string comes back when the connection fails or
    ''' an error occurs.
    ''' </summary>
    Private Function NWRGetCodeForCodeName(ByVal sCodeName As String, ByVal sShortName As String) As String
        Try
            Dim sCode As String = String.Empty

            If clsFunctions.bSQLConnect = True Then
                ' Each apostrophe in the inputs is doubled so the value stays inside its quoted
                ' SQL literal; for example a'b becomes a''b.
                sCode = clsFunctions.SQLData.GetStringFromDB("XWaffeKatalog", "xw_Code", "xw_CodeName = '" & Replace(sCodeName, "'", "''") & "' AND xw_ShortName IN ('" & Replace(sShortName, "'", "''") & "','" & Replace(sShortName, "'", "''") & "Code')")
            End If

            Return sCode
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.NWRGetCodeForCodeName(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return String.Empty
        Finally
            ' Runs after either return and also when bSQLConnect returned False, so each lookup
            ' ends with a disconnect.
            clsFunctions.bSQLDisconnect()
        End Try
    End Function


    ''' <summary>
    ''' The reverse lookup of the code name for a code matches only the exact short name and does
    ''' not accept the "Code" suffix form.
    ''' </summary>
    Private Function NWRGetCodeNameForCode(ByVal sCode As String, ByVal sShortName As String) As String
        Try
            Dim sCodeName As String = String.Empty

            If clsFunctions.bSQLConnect = True Then
                sCodeName = clsFunctions.SQLData.GetStringFromDB("XWaffeKatalog", "xw_CodeName", "xw_Code = '" & Replace(sCode, "'", "''") & "' AND xw_ShortName = '" & Replace(sShortName, "'", "''") & "'")
            End If

            Return sCodeName
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.NWRGetCodeNameForCode(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return String.Empty
        Finally
            clsFunctions.bSQLDisconnect()
        End Try
    End Function


    ''' <summary>
    ''' Reads xw_Version for a code name with an exact short name match; on a failed connection or
    ''' an error it returns an empty string.
    ''' </summary>
    Private Function NWRGetVersionForCodeName(ByVal sCodeName As String, ByVal sShortName As String) As String
        Try
            Dim sVersion As String = String.Empty

            If clsFunctions.bSQLConnect = True Then
                sVersion = clsFunctions.SQLData.GetStringFromDB("XWaffeKatalog", "xw_Version", "xw_CodeName = '" & Replace(sCodeName, "'", "''") & "' AND xw_ShortName = '" & Replace(sShortName, "'", "''") & "'")
            End If

            Return sVersion
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.NWRGetCodeForCodeName(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return String.Empty
        Finally
            clsFunctions.bSQLDisconnect()
        End Try
    End Function
#End Region

End Class
