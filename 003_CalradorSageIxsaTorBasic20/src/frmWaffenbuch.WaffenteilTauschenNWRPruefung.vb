' Swaps a weapon part on the weapon book form and runs the checks around reports to the NWR.
' WaffenteilTauschen lets the user pick a replacement part and moves parts between books through
' clsWaffenteilebuchuebernahme. It then rewrites the installed row and can pass both row Ids to
' NWRErstelleMeldung. PruefeNWRGrundlagen checks the license and stored base data, and the three
' NWRPruefeInMeldeprozess variants read the newest SlOut status of a report. The lock/unlock pair
' toggles the action buttons, and every method that opens the shared connection in clsFunctions
' closes it in its Finally block.
Imports Calrador.Common.Functions

Partial Friend Class frmWaffenbuch
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' Swaps the part in _oRowWT for one chosen in frmWaffenteilauswahl. Both Ids start at 0, and
    ''' they only become nonzero once both transfers have succeeded.
    ''' </summary>
    Private Function WaffenteilTauschen() As Boolean
        Try
            Dim oFrmWaffenteilauswahl As New frmWaffenteilauswahl
            Dim oWaffenteil As clsWaffenteil = oFrmWaffenteilauswahl.Waffenteilauswahl
            Dim nIdNeuerWaffenteil As Integer = 0
            Dim nIdAlterWaffenteil As Integer = 0
            ' Nothing happens, not even a grid reload, unless the dialog ended with OK and
            ' actually returned a part.
            If oFrmWaffenteilauswahl.DialogResult = DialogResult.OK AndAlso oWaffenteil IsNot Nothing Then
                Dim oWaffenteilebuchUebernahme As New clsWaffenteilebuchuebernahme
                ' First transfer: moves the currently installed part, identified by the Id in
                ' _oRowWT, out of "Eingebaut" into the chosen part's book, with reason
                ' "Waffenteiltausch". The second transfer only runs if this one returns True.
                If oWaffenteilebuchUebernahme.Waffenteiltransfer("Eingebaut", cBasics.nConvertToInteger(_oRowWT("Id")), oWaffenteil.WTBuch, "Waffenteiltausch") Then
                    ' Second transfer: moves the chosen part from its own book into "Eingebaut".
                    If oWaffenteilebuchUebernahme.Waffenteiltransfer(oWaffenteil.WTBuch, oWaffenteil.Id, "Eingebaut", "Einbau Waffenteil") Then
                        ' Reads the highest Id in the chosen part's book. Single quotes are
                        ' doubled so the book name fits inside the SQL literal. ISNULL yields 0
                        ' for an empty book, and a 0 here later suppresses the NWR prompt.
                        nIdNeuerWaffenteil = clsFunctions.SQLData.GetIntFromDB("EVBEVIOWaHaWTBuch", "ISNULL(MAX(Id),0)", "WTBuch = '" & Replace(oWaffenteil.WTBuch, "'", "''") & "'")
                        ' Same lookup for "Eingebaut". The Id found here is the row that the
                        ' UPDATE below attaches to this weapon.
                        nIdAlterWaffenteil = clsFunctions.SQLData.GetIntFromDB("EVBEVIOWaHaWTBuch", "ISNULL(MAX(Id),0)", "WTBuch = 'Eingebaut'")
                        ' The part that was removed is detached from the weapon: LfdNr 0 and an
                        ' empty WaBuch. The adapter then writes this change back.
                        _oRowWT("LfdNr") = 0
                        _oRowWT("WaBuch") = String.Empty
                        clsFunctions.SQLData.UpdateAdapterTableBuilder(_atbWTBuch)

                        ' The UPDATE below needs the shared command object, so a failed connect is
                        ' turned into an exception. The Catch block reports that exception.
                        If clsFunctions.bSQLConnect Then
                            ' Only the row with the highest Id in "Eingebaut" gets the weapon book
                            ' from lueBuch and the LfdNr of the weapon in _oRow. This links the
                            ' newly installed part to the current weapon.
                            Dim sSql As String = "UPDATE EVBEVIOWaHaWTBuch SET WaBuch = @WaBuch, LfdNr = @LfdNr WHERE Id = " & nIdAlterWaffenteil & " AND WTBuch = 'Eingebaut'"
                            clsFunctions.SQLData.Command.CommandText = sSql
                            clsFunctions.SQLData.Command.Parameters.Clear()
                            clsFunctions.SQLData.Command.Parameters.AddWithValue("@WaBuch", cBasics.sConvertToString(lueBuch.EditValue))
                            clsFunctions.SQLData.Command.Parameters.AddWithValue("@LfdNr", cBasics.sConvertToString(_oRow("LfdNr")))
                            clsFunctions.SQLData.Command.ExecuteNonQuery()
                            ' The parameters are cleared again, because the command object is
                            ' shared with other SQL calls.
                            clsFunctions.SQLData.Command.Parameters.Clear()
                        Else
                            Throw New SQLConnectionFailedException("Verbindung zur Datenbank gescheitert!")
                        End If

                    End If
                End If

                ' This prompt sits outside the two transfer checks. It is only shown when both
                ' Ids were read, so a transfer that returned False leaves no prompt.
                If nIdAlterWaffenteil <> 0 AndAlso nIdNeuerWaffenteil <> 0 AndAlso MessageBox.Show("Möchten Sie den Waffenteiltausch gleich an das NWR melden?", "Waffenteil hinzufügen", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
                    NWRErstelleMeldung("Austausch eines Waffenteils", False, {nIdAlterWaffenteil, nIdNeuerWaffenteil}, oWaffenteil.WTBuch)
                End If

                ' The part grid is reloaded after any confirmed selection, and is then filtered to
                ' the LfdNr of the weapon in _oRow. The value is compared as a quoted string.
                LoadWTBuch()
                Me.GridViewWaffenteile.ActiveFilterString = "LfdNr = '" & cBasics.sConvertToString(_oRow("LfdNr")) & "'"
            End If
            oFrmWaffenteilauswahl.Dispose()
        Catch ex As Exception
            ' Any error, including a failed connect, ends in a message box instead of propagating.
            MessageBox.Show("Fehler in frmWaffenbuch.WaffenteilTauschen(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Closes the connection on every path, including when the dialog was cancelled.
            clsFunctions.bSQLDisconnect()
        End Try
    End Function

    ''' <summary>
    ''' Checks the conditions for NWR reporting in a fixed order. The first condition that fails
    ''' shows its own message and returns False. True means the license is active and all five base
    ''' data values are non-empty.
    ''' </summary>
    Private Function PruefeNWRGrundlagen() As Boolean
        Try
            If Not My.Settings.NWR_LizenzAktiv Then
                ' Chr(13) & Chr(10) puts the second sentence of the message on its own line.
                MessageBox.Show("Ihre NWR-Lizenz ist nicht aktiv!" & Chr(13) & Chr(10) & _
                                "Bitte aktivieren Sie erst Ihre Lizenz!", "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If

            ' Certificate file and PIN are checked together. If either one is empty, both are
            ' reported as missing in the same message.
            If cBasics.sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(eNWRGrundlagen.NWR_CertificateFile)) = String.Empty OrElse _
               cBasics.sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(eNWRGrundlagen.NWR_CertificatePIN)) = String.Empty Then
                MessageBox.Show("Sie haben in den Grundlagen keine Zertifikatsdatei und/oder keine PIN hinterlegt" & Chr(13) & Chr(10) & _
                                "Bitte geben Sie zuerst diese Daten ein!", "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If

            If cBasics.sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(eNWRGrundlagen.Anwenderkennung)) = String.Empty Then
                MessageBox.Show("Sie haben in den Grundlagen keine Anwenderkennung hinterlegt" & Chr(13) & Chr(10) & _
                                "Bitte geben Sie zuerst diese Daten ein!", "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If

            ' One of the two values is read through eNWRGrundlagen and the other through
            ' ENUM_INOGRUNDLAGEN. The same GetGrundlagen call serves both enums.
            If cBasics.sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(eNWRGrundlagen.WaffenBesitztumsBerechtigung)) = String.Empty OrElse _
               cBasics.sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(ENUM_INOGRUNDLAGEN.Eigen_NWREID)) = String.Empty Then
                MessageBox.Show("Sie haben in den Grundlagen keine Personen-Id und/oder Erlaubnis-Id hinterlegt" & Chr(13) & Chr(10) & _
                                "Bitte geben Sie zuerst diese Daten ein!", "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If

            Return True
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.PruefeNWRGrundlagen(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Tells whether the weapon in the focused grid row has a report still in progress. As a side
    ''' effect it sets _oRow to that row, and it returns False when no data row is focused.
    ''' </summary>
    Private Function NWRPruefeInMeldeprozess() As Boolean
        Try
            Dim sSql As String = String.Empty
            Dim lStatuscode As Integer = -1

            If Me.GridView.IsDataRow(Me.GridView.FocusedRowHandle) Then
                _oRow = Me.GridView.GetDataRow(Me.GridView.FocusedRowHandle)

                ' A NWRLetzteMeldungID of 0 means no report has been made yet, so nothing is in
                ' progress.
                If cBasics.nConvertToInteger(_oRow("NWRLetzteMeldungID")) <> 0 Then
                    If clsFunctions.bSQLConnect Then
                        ' Sorting by Aenderungsdatum descending means that only the newest status
                        ' entry for the report is read below.
                        sSql = "SELECT Statuscode FROM SlOut WHERE MeldungID = " & cBasics.nConvertToInteger(_oRow("NWRLetzteMeldungID")) & " ORDER BY Aenderungsdatum DESC"
                        clsFunctions.SQLData.Command.CommandText = sSql
                        Using oDataReader As SqlClient.SqlDataReader = clsFunctions.SQLData.Command.ExecuteReader
                            ' If no SlOut row exists, lStatuscode stays at -1 and the result is
                            ' False.
                            If oDataReader.HasRows Then
                                oDataReader.Read()
                                lStatuscode = cBasics.nConvertToInteger(oDataReader("Statuscode"))
                            End If
                        End Using

                        ' Status codes 0 through 3 count as still in process. For example, 2 gives
                        ' True, while 4 or the default -1 gives False.
                        If lStatuscode >= 0 AndAlso lStatuscode <= 3 Then
                            Return True
                        Else
                            Return False
                        End If
                    End If
                Else
                    Return False
                End If
            Else
                Return False
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.NWRPruefeInMeldeprozess(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        Finally
            clsFunctions.bSQLDisconnect()
        End Try
    End Function

    ''' <summary>
    ''' Same status check as the parameterless overload, but on a row passed in by the caller. It
    ''' does not touch the grid or _oRow.
    ''' </summary>
    Private Function NWRPruefeInMeldeprozessRow(ByVal oRow As DataRow) As Boolean
        Try
            Dim sSql As String = String.Empty
            Dim lStatuscode As Integer = -1

            If cBasics.nConvertToInteger(oRow("NWRLetzteMeldungID")) <> 0 Then
                If clsFunctions.bSQLConnect Then
                    sSql = "SELECT Statuscode FROM SlOut WHERE MeldungID = " & cBasics.nConvertToInteger(oRow("NWRLetzteMeldungID")) & " ORDER BY Aenderungsdatum DESC"
                    clsFunctions.SQLData.Command.CommandText = sSql
                    Using oDataReader As SqlClient.SqlDataReader = clsFunctions.SQLData.Command.ExecuteReader
                        If oDataReader.HasRows Then
                            oDataReader.Read()
                            lStatuscode = cBasics.nConvertToInteger(oDataReader("Statuscode"))
                        End If
                    End Using

                    If lStatuscode >= 0 AndAlso lStatuscode <= 3 Then
                        Return True
                    Else
                        Return False
                    End If
                End If
            Else
                Return False
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.NWRPruefeInMeldeprozessRow(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        Finally
            clsFunctions.bSQLDisconnect()
        End Try
    End Function

    ''' <summary>
    ''' Same status check, run directly on a report Id. An Id of 0 returns False without querying
    ''' the database.
    ''' </summary>
    Private Function NWRPruefeInMeldeprozess(ByVal pnMeldungID As Integer) As Boolean
        Try
            Dim sSql As String = String.Empty
            Dim lStatuscode As Integer = -1

            If pnMeldungID <> 0 Then
                If clsFunctions.bSQLConnect Then
                    sSql = "SELECT Statuscode FROM SlOut WHERE MeldungID = " & pnMeldungID & " ORDER BY Aenderungsdatum DESC"
                    clsFunctions.SQLData.Command.CommandText = sSql
                    Using oDataReader As SqlClient.SqlDataReader = clsFunctions.SQLData.Command.ExecuteReader
                        If oDataReader.HasRows Then
                            oDataReader.Read()
                            lStatuscode = cBasics.nConvertToInteger(oDataReader("Statuscode"))
                        End If
                    End Using

                    If lStatuscode >= 0 AndAlso lStatuscode <= 3 Then
                        Return True
                    Else
                        Return False
                    End If
                End If
            Else
                Return False
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.NWRPruefeInMeldeprozess(pnMeldungID): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        Finally
            clsFunctions.bSQLDisconnect()
        End Try
    End Function

    ''' <summary>
    ''' Shows the info layout item in every case. It disables the save button and every NWR action
    ''' button only while _bAbgeschlossen is False. On a closed record the buttons are left as they
    ''' are.
    ''' </summary>
    Private Function NWRFunktionenSperren() As Boolean
        Try
            Me.lciInfo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

            If Not _bAbgeschlossen Then
                Me.cmdSave.Enabled = False

                Me.cmdHandelErwerb.Enabled = False
                Me.cmdUeberlassungsabsicht.Enabled = False
                Me.cmdUeberlassung.Enabled = False
                Me.cmdAbhandenkommen.Enabled = False

                Me.cmdHerstellungProduktionsplanung.Enabled = False
                Me.cmdHerstellungStornoPlan.Enabled = False
                Me.cmdHerstellungFertigPlan.Enabled = False
                Me.cmdHerstellungFertigstellung.Enabled = False

                Me.cmdBestand.Enabled = False

                Me.cmdWerkstattVerbauenWT.Enabled = False
                Me.cmdWerkstattZerlegung.Enabled = False
                Me.cmdWerkstattAustausch.Enabled = False
                Me.cmdWerkstattUmbau.Enabled = False
                Me.cmdWerkstattBlockierung.Enabled = False
                Me.cmdDeblockierung.Enabled = False
                Me.cmdWerkstattUnbrauchbarmachung.Enabled = False
                Me.cmdWerkstattVernichtung.Enabled = False
            End If

        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.NWRFelderSperren(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Mirror of NWRFunktionenSperren: hides the info item, and re-enables the same set of buttons
    ''' only when _bAbgeschlossen is False. Any button added to one method must also be added to the
    ''' other, or it stays locked or unlocked.
    ''' </summary>
    Private Function NWRFunktionenEntsperren() As Boolean
        Try
            Me.lciInfo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

            If Not _bAbgeschlossen Then
                Me.cmdSave.Enabled = True

                Me.cmdHandelErwerb.Enabled = True
                Me.cmdUeberlassungsabsicht.Enabled = True
                Me.cmdUeberlassung.Enabled = True
                Me.cmdAbhandenkommen.Enabled = True

                Me.cmdHerstellungProduktionsplanung.Enabled = True
                Me.cmdHerstellungStornoPlan.Enabled = True
                Me.cmdHerstellungFertigPlan.Enabled = True
                Me.cmdHerstellungFertigstellung.Enabled = True

                Me.cmdBestand.Enabled = True

                Me.cmdWerkstattVerbauenWT.Enabled = True
                Me.cmdWerkstattZerlegung.Enabled = True
                Me.cmdWerkstattAustausch.Enabled = True
                Me.cmdWerkstattUmbau.Enabled = True
                Me.cmdWerkstattBlockierung.Enabled = True
                Me.cmdDeblockierung.Enabled = True
                Me.cmdWerkstattUnbrauchbarmachung.Enabled = True
                Me.cmdWerkstattVernichtung.Enabled = True
            End If

        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.NWRFelderSperren(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

End Class
