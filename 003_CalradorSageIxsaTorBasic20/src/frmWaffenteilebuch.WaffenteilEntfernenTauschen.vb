' Removes a part from, or swaps a part into, the installed book of the weapon entry shown in the
' form, and resets the form for a new entry. Removing and swapping each open a selection dialog
' and move book rows through clsWaffenteilebuchuebernahme.Waffenteiltransfer. After a successful
' move they take the highest Id in each receiving book as the entry to report, unlink the part row
' held in _oRowWT, and save _atbSubWTBuch. They then offer to pass those Ids to
' NWRErstelleMeldung, reload the part grid filtered to the current _oRow Id, and close the shared
' SQL connection in Finally.
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraTab
Imports DevExpress.XtraEditors
Imports ISS.NWR.clsNWRStructs
Imports Microsoft.AspNet.SignalR.Client
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports Calrador.Common.clsgridview
Imports ISS.NWR
Imports ISS.NWR.clsNWRStructs.NWRCodeWerte
Imports DevExpress.XtraEditors.DXErrorProvider
Imports Calrador.Common.Functions


Partial Public Class frmWaffenteilebuch
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Deklarationen"

#End Region

#Region "Methoden"

    ''' <summary>
    ''' Moves the part in _oRowWT out of the "Eingebaut" book into a book the user picks.
    ''' </summary>
    Private Function WaffenteilEntfernen() As Boolean

        Dim sWT As String = "Eingebaut"
        Dim sWTbuch As String = String.Empty
        Dim nBuchID As Integer = 0

        Try

            Dim frm As New frmWaffenteiltransfer

            ' The dialog gets the source book name and returns the chosen target book. A cancel is
            ' caught by the DialogResult check and an empty choice by the String.Empty check
            ' below.
            sWTbuch = frm.Waffeiteilebuchuebernahme(sWT)


            ' On cancel nothing is moved, but the book lists are still reloaded further down.
            If frm.DialogResult = DialogResult.OK Then

                If sWTbuch <> String.Empty Then

                    Dim wb As New clsWaffenteilebuchuebernahme

                    ' Transfers the row with the part's Id from "Eingebaut" to sWTbuch. The form's
                    ' row is unlinked only when this returns True.
                    If wb.Waffenteiltransfer(sWT, cBasics.nConvertToInteger(Me._oRowWT("Id")), sWTbuch, "Waffenteil entfernen") Then

                        ' This read comes after the transfer so that it finds the newest row of
                        ' the target book. Single quotes are doubled to keep the name inside the
                        ' SQL literal, and ISNULL yields 0 for an empty book. Example: target rows
                        ' with Ids 10 and 14 give nBuchID = 14.
                        nBuchID = clsFunctions.SQLData.GetIntFromDB("EVBEVIOWaHaWTBuch", "ISNULL(MAX(Id),0)", "WTBuch = '" & Replace(sWTbuch, "'", "''") & "'")

                        ' Detaches the part from the weapon entry, so it drops out of the grid
                        ' filtered by the entry's Id.
                        Me._oRowWT("LfdNr") = 0
                        Me._oRowWT("WaBuch") = String.Empty

                        ' Writes the changed LfdNr and WaBuch values back through the adapter.
                        clsFunctions.SQLData.UpdateAdapterTableBuilder(Me._atbSubWTBuch)

                        MessageBox.Show("Das Waffentei wurde erfolgreich aus dem übergeordneten Waffenteil ausgebaut!", "Übernahme erfolgreich durchgeführt!", MessageBoxButtons.OK, MessageBoxIcon.Information)

                        ' The report type "Entnahme" is sent with the single Id found above.
                        If MessageBox.Show("Möchten Sie die Waffenteilentnahme gleich an das NWR melden?", "Waffenteil entfernen", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                            'Call NWRmeldung fürs WaffenteileBuch
                            Call NWRErstelleMeldung("Entnahme", False, New Integer() {nBuchID}, sWTbuch)
                        End If

                    Else
                        MessageBox.Show("Fehler beim Ausbau des Waffenteils!", "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If


                Else
                    MessageBox.Show("Kein gültiges Waffenteilebuch zur Übernahme ausgewählt!", "Ungültige Auswahl/Eingabe!", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If

            End If


            ' Reloads both book lists on every path that reaches here. It then limits the part
            ' grid to parts whose LfdNr equals the current entry's Id.
            Call LoadWTBuch()

            Call LoadSubWTBuch()


            GridViewWaffenteile.ActiveFilterString = "LfdNr = '" & cBasics.sConvertToString(Me._oRow("Id")) & "'"

        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenteilebuch.WaffenteilEntfernen(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Runs after success and after errors, so the shared connection is closed on every
            ' exit.
            Call clsFunctions.bSQLDisconnect()
        End Try

    End Function


    ''' <summary>
    ''' Swaps the installed part in _oRowWT for a part the user picks: the old part goes to the
    ''' picked part's book, and the picked part goes to "Eingebaut".
    ''' </summary>
    Private Function WaffenteilTauschen() As Boolean

        Try
            Dim frm As New frmWaffenteilauswahl
            Dim wTeil As clsWaffenteil = frm.Waffenteilauswahl
            Dim nBuchID As Integer = 0
            Dim nEinbauID As Integer = 0

            If frm.DialogResult = DialogResult.OK AndAlso wTeil IsNot Nothing Then

                Dim wB As New clsWaffenteilebuchuebernahme

                ' AndAlso runs the second transfer only when the first returns True. If either
                ' returns False, no Ids are read, no rows change and no report is offered, but the
                ' grid is still reloaded.
                If wB.Waffenteiltransfer("Eingebaut", cBasics.nConvertToInteger(Me._oRowWT("Id")), wTeil.WTBuch, "Waffenteiltausch") AndAlso wB.Waffenteiltransfer(wTeil.WTBuch, wTeil.Id, "Eingebaut", "Einbau Waffenteil") Then

                    ' nBuchID is the newest row of the book that received the old part. nEinbauID
                    ' is the newest "Eingebaut" row, which is the picked part just moved there.
                    ' Both lookups must follow the transfers to find those rows.
                    nBuchID = clsFunctions.SQLData.GetIntFromDB("EVBEVIOWaHaWTBuch", "ISNULL(MAX(Id),0)", "WTBuch = '" & Replace(wTeil.WTBuch, "'", "''") & "'")

                    nEinbauID = clsFunctions.SQLData.GetIntFromDB("EVBEVIOWaHaWTBuch", "ISNULL(MAX(Id),0)", "WTBuch = 'Eingebaut'")

                    Me._oRowWT("LfdNr") = 0
                    Me._oRowWT("WaBuch") = String.Empty

                    clsFunctions.SQLData.UpdateAdapterTableBuilder(Me._atbSubWTBuch)

                    ' The direct UPDATE needs an open connection. If none can be opened, the
                    ' exception skips the update and the report and ends in the Catch message.
                    If clsFunctions.bSQLConnect() Then

                        ' Links the newly installed row to this weapon entry. WaBuch takes the
                        ' book chosen in lueBuch and LfdNr takes the entry's Id, with quotes
                        ' doubled as above. The WTBuch condition restricts the update to the
                        ' installed book.
                        Dim sSQL As String = "UPDATE EVBEVIOWaHaWTBuch " &
                                             "SET WaBuch = '" & Replace(cBasics.sConvertToString(Me.lueBuch.EditValue), "'", "''") & "', " &
                                             "LfdNr = '" & Replace(cBasics.sConvertToString(Me._oRow("Id")), "'", "''") & "' " &
                                             "WHERE Id = " & nEinbauID & " AND " &
                                             "WTBuch = 'Eingebaut'"

                        clsFunctions.SQLData.Command.CommandText = sSQL

                        clsFunctions.SQLData.Command.ExecuteNonQuery()

                    Else
                        Throw New SQLConnectionFailedException("Verbindung zur Datenbank gescheitert!")
                    End If

                    ' The report gets the installed row first, then the row in the old part's
                    ' book.
                    If MessageBox.Show("Möchten Sie den Waffenteiltausch gleich an das NWR melden?", "Waffenteil hinzufügen", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                        'Call NWRmeldung fürs WaffenteileBuch
                        Call NWRErstelleMeldung("Austausch eines Waffenteils", False, New Integer() {nEinbauID, nBuchID}, wTeil.WTBuch)
                    End If
                End If

                ' Only the part grid is reloaded here, and only when the dialog was confirmed.
                Call LoadSubWTBuch()

                GridViewWaffenteile.ActiveFilterString = "LfdNr = '" & cBasics.sConvertToString(Me._oRow("Id")) & "'"


            End If


        Catch ex As Exception
            ' Any failure in the transfers, lookups or UPDATE ends here; steps already finished
            ' are not reversed.
            MessageBox.Show("Fehler in frmWaffenbuch.WaffenteilTauschen(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Call clsFunctions.bSQLDisconnect()
        End Try

    End Function

    ''' <summary>
    ''' Puts the form into new-entry mode: both flags are set, no current row is held, and every
    ''' input is emptied.
    ''' </summary>
    Private Function InitForm() As Boolean
        Try

            Me._bNew = True
            Me._bNWRNeu = True

            Me._oRow = Nothing

            ' For an unsaved entry, the Id and date fields show the text "(neu)" in place of a
            ' value.
            Me.txtId.EditValue = "(neu)"
            Me.txtBezeichnung.Text = String.Empty
            Me.txtSeriennummer.Text = String.Empty

            Me.txtNWRWaffenteilID.Text = String.Empty
            Me.lueNWRWesentlichesWaffenteil.EditValue = String.Empty
            Me.lueNWRHerstellerbezeichnung.EditValue = String.Empty
            Me.txtNWRHerstellerbezeichnungText.Text = String.Empty
            Me.txtNWRModellbezeichnung.Text = String.Empty
            Me.lueNWRKaliber1.EditValue = String.Empty
            Me.lueNWRKaliber2.EditValue = String.Empty
            Me.lueNWRKaliber3.EditValue = String.Empty
            Me.lueNWRKaliber4.EditValue = String.Empty
            Me.lueNWRwaffentechnischeAusfuehrung.EditValue = String.Empty
            Me.lueNWRwaffentypFeingliederung.EditValue = String.Empty
            Me.lueNWRwaffentypAnlage1.EditValue = String.Empty
            Me.lueNWRwaffentypkategorie.EditValue = String.Empty
            Me.txtNWRHstJahr.Text = String.Empty
            Me.txtNWRImportJahr.Text = String.Empty
            Me.txtBemerkung.Text = String.Empty
            Me.txtMeldebehoerde.Text = String.Empty

            Me.dteErstelltAm.EditValue = "(neu)"
            Me.dteGeaendertAm.EditValue = "(neu)"

            Me.dteEingangsdatum.EditValue = Nothing
            Me.txtEingangsbemerkung.Text = Nothing
            Me.cboUeberlasser_Anrede.EditValue = Nothing
            Me.txtUeberlasser_Firma.Text = String.Empty
            Me.txtUeberlasser_Vorname.Text = String.Empty
            Me.txtUeberlasser_Nachname.Text = String.Empty

            Me.txtUeberlasser_Geburtsort.Text = String.Empty
            Me.dteUeberlasser_Geburtsdatum.EditValue = Nothing
            Me.txtUeberlasser_Strasse.Text = String.Empty
            Me.txtUeberlasser_Postfach.Text = String.Empty
            Me.txtUeberlasser_PLZ.Text = String.Empty
            Me.txtUeberlasser_Ort.Text = String.Empty
            Me.txtUeberlasser_Land.Text = String.Empty
            Me.lueUeberlasser_NWRStaatCode.EditValue = String.Empty
            Me.txtUeberlasser_NWRPersonID.Text = String.Empty
            Me.txtUeberlasser_NWRErlaubnisID.Text = String.Empty
            Me.chkUeberlasser_NWRInBesitz.Checked = False

            Me.dteAusgangsdatum.EditValue = Nothing
            Me.txtAusgangsbemerkung.Text = String.Empty
            Me.cboErwerber_Anrede.EditValue = Nothing
            Me.txtErwerber_Firma.Text = String.Empty
            Me.txtErwerber_Vorname.Text = String.Empty
            Me.txtErwerber_Nachname.Text = String.Empty

            Me.txtErwerber_Geburtsort.Text = String.Empty
            Me.dteErwerber_Geburtsdatum.EditValue = Nothing
            Me.txtErwerber_Strasse.Text = String.Empty
            Me.txtErwerber_Postfach.Text = String.Empty
            Me.txtErwerber_PLZ.Text = String.Empty
            Me.txtErwerber_Ort.Text = String.Empty
            Me.txtErwerber_Land.Text = String.Empty
            Me.lueErwerber_NWRStaatCode.EditValue = String.Empty

            Me.txtErwerber_EWB.Text = String.Empty
            Me.txtErwerber_EWB_Nummer.Text = String.Empty
            Me.txtErwerber_EWB_LfdNr.Text = String.Empty
            Me.txtErwerber_EWB_Ausstellungsbehoerde.Text = String.Empty
            Me.dteErwerber_EWB_Ausstellungsdatum.EditValue = Nothing
            Me.dteErwerber_EWB_GueltigVon.EditValue = Nothing
            Me.dteErwerber_EWB_GueltigBis.EditValue = Nothing
            Me.txtErwerber_NWRPersonID.Text = String.Empty
            Me.txtErwerber_NWRErlaubnisID.Text = String.Empty
            Me.txtProtokoll.EditValue = String.Empty

            ' Returns to the first tab and the first field so input starts with the designation.
            Me.TabbedGroupWTBuch.SelectedTabPageIndex = 0

            Me.txtBezeichnung.Focus()
            ' With no current entry, the filter matches only part rows whose LfdNr is empty.
            Me.GridViewWaffenteile.ActiveFilterString = "LfdNr = ''"

            Call GetDataNWRWaffenkategorie("")

            ' The cached NWR lookup tables are emptied and released. The Nothing checks skip
            ' tables that were never filled.
            If _dtbNWRWaffenkategorie IsNot Nothing Then
                Me._dtbNWRWaffenkategorie.Clear()
                Me._dtbNWRWaffenkategorie = Nothing
            End If


            If _dtbNWRWaffentyp IsNot Nothing Then
                Me._dtbNWRWaffentyp.Clear()
                Me._dtbNWRWaffentyp = Nothing
            End If

        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenteilebuch.InitForm(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

#End Region

End Class
