' Moves one powder-book record between the grid's selected DataRow and the form's editor controls,
' and writes edits back to the database. LoadEntry copies the focused grid row into the editors,
' keeps it in _oRow and clears _bNew. SaveEntry reads _bNew to choose between two paths: building
' a new row with the next running number for the selected book, or overwriting _oRow in place
' while keeping a detached copy of its old values for the change log. Both paths then push
' _atbPulverbuch to the database through UpdateAdapterTableBuilder and refresh the read-only
' display fields. Errors are reported in a message box instead of being passed to the caller.
Imports System.Data
Imports System.Data.SqlClient
Imports System.Resources
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports Calrador.Common.Functions
Imports DevExpress.XtraEditors

Partial Friend Class frmPulverbuch20
	Inherits DevExpress.XtraEditors.XtraForm

	''' <summary>
	''' Eintrag wird geladen
	''' </summary>
#Region "LoadEntry"
	''' <summary>
	''' Acts only when the focused grid handle is a real data row; for any other handle the editors
	''' keep whatever they showed before.
	''' </summary>
	Private Function LoadEntry() As Boolean
		Try
			If GridView.IsDataRow(GridView.FocusedRowHandle) Then

				' Switches SaveEntry to its update path for this row.
				_bNew = False
				' _oRow is the grid's own row, not a copy, so SaveEntry's update path writes
				' straight into the data shown in the grid.
				_oRow = GridView.GetDataRow(GridView.FocusedRowHandle)

				txtLfdNr.EditValue = _oRow("LfdNr")
				txtPulverbezeichnung.EditValue = sConvertToString(_oRow("Pulverbezeichnung"))
				txtPulvertyp.EditValue = sConvertToString(_oRow("Pulvertyp"))
				txtPulverform.EditValue = sConvertToString(_oRow("Pulverform"))
				txtPulvercode.EditValue = sConvertToString(_oRow("Pulvercode"))
				txtHerstellungsjahr.EditValue = sConvertToString(_oRow("Herstellungsjahr"))
				txtGewicht.EditValue = dcConvertToDecimal(_oRow("Gewicht"))
				' IsDate turns DBNull or any non-date value into an empty date editor instead of
				' raising a cast error; the same pattern repeats for every date column below.
				If IsDate(_oRow("Eingangsdatum")) Then
					dteEingangsdatum.EditValue = _oRow("Eingangsdatum")
				Else
					dteEingangsdatum.EditValue = Nothing
				End If
				txtEingangsbemerkung.EditValue = sConvertToString(_oRow("Eingangsbemerkung"))
				cboUeberlasser_Anrede.EditValue = sConvertToString(_oRow("Ueberlasser_Anrede"))
				txtUeberlasser_Firma.EditValue = sConvertToString(_oRow("Ueberlasser_Firma"))
				txtUeberlasser_Vorname.EditValue = sConvertToString(_oRow("Ueberlasser_Vorname"))
				txtUeberlasser_Nachname.EditValue = sConvertToString(_oRow("Ueberlasser_Nachname"))
				txtUeberlasser_Geburtsort.EditValue = sConvertToString(_oRow("Ueberlasser_Geburtsort"))
				If IsDate(_oRow("Ueberlasser_Geburtsdatum")) Then
					dteUeberlasser_Geburtsdatum.EditValue = _oRow("Ueberlasser_Geburtsdatum")
				Else
					dteUeberlasser_Geburtsdatum.EditValue = Nothing
				End If
				txtUeberlasser_Strasse.EditValue = sConvertToString(_oRow("Ueberlasser_Strasse"))
				txtUeberlasser_PLZ.EditValue = sConvertToString(_oRow("Ueberlasser_PLZ"))
				txtUeberlasser_Ort.EditValue = sConvertToString(_oRow("Ueberlasser_Ort"))
				txtUeberlasser_Land.EditValue = sConvertToString(_oRow("Ueberlasser_Land"))
				If IsDate(_oRow("Ausgangsdatum")) Then
					dteAusgangsdatum.EditValue = _oRow("Ausgangsdatum")
				Else
					dteAusgangsdatum.EditValue = Nothing
				End If
				txtAusgangsbemerkung.EditValue = sConvertToString(_oRow("Ausgangsbemerkung"))
				cboErwerber_Anrede.EditValue = sConvertToString(_oRow("Erwerber_Anrede"))
				txtErwerber_Firma.EditValue = sConvertToString(_oRow("Erwerber_Firma"))
				txtErwerber_Vorname.EditValue = sConvertToString(_oRow("Erwerber_Vorname"))
				txtErwerber_Nachname.EditValue = sConvertToString(_oRow("Erwerber_Nachname"))
				txtErwerber_Geburtsort.EditValue = sConvertToString(_oRow("Erwerber_Geburtsort"))
				If IsDate(_oRow("Erwerber_Geburtsdatum")) Then
					dteErwerber_Geburtsdatum.EditValue = _oRow("Erwerber_Geburtsdatum")
				Else
					dteErwerber_Geburtsdatum.EditValue = Nothing
				End If
				txtErwerber_Strasse.EditValue = sConvertToString(_oRow("Erwerber_Strasse"))
				txtErwerber_PLZ.EditValue = sConvertToString(_oRow("Erwerber_PLZ"))
				txtErwerber_Ort.EditValue = sConvertToString(_oRow("Erwerber_Ort"))
				txtErwerber_Land.EditValue = sConvertToString(_oRow("Erwerber_Land"))
				txtErwerber_EWB.EditValue = sConvertToString(_oRow("Erwerber_EWB"))
				txtErwerber_EWB_Nummer.EditValue = sConvertToString(_oRow("Erwerber_EWB_Nummer"))
				If IsDate(_oRow("Erwerber_EWB_GueltigVon")) Then
					dteErwerber_EWB_GueltigVon.EditValue = _oRow("Erwerber_EWB_GueltigVon")
				Else
					dteErwerber_EWB_GueltigVon.EditValue = Nothing
				End If
				If IsDate(_oRow("Erwerber_EWB_GueltigBis")) Then
					dteErwerber_EWB_GueltigBis.EditValue = _oRow("Erwerber_EWB_GueltigBis")
				Else
					dteErwerber_EWB_GueltigBis.EditValue = Nothing
				End If
				txtErwerber_EWB_Ausstellungsbehoerde.EditValue = sConvertToString(_oRow("Erwerber_EWB_Ausstellungsbehoerde"))
				txtErwerber_EWB_LfdNr.Text = sConvertToString(_oRow("Erwerber_EWB_LfdNr"))
				If IsDate(_oRow("Erwerber_EWB_Ausstellungsdatum")) Then
					dteErwerber_EWB_Ausstellungsdatum.EditValue = _oRow("Erwerber_EWB_Ausstellungsdatum")
				Else
					dteErwerber_EWB_Ausstellungsdatum.EditValue = Nothing
				End If
				' CDate has no IsDate guard here, so a DBNull in ErstelltAm or GeaendertAm raises
				' an exception that the Catch below reports, and Protokoll is then not loaded. The
				' format is day.month.year with 24-hour time.
				txtErstelltAm.EditValue = CDate(_oRow("ErstelltAm")).ToString("dd.MM.yyyy HH:mm:ss")
				txtGeaendertAm.EditValue = CDate(_oRow("GeaendertAm")).ToString("dd.MM.yyyy HH:mm:ss")
				txtProtokoll.EditValue = sConvertToString(_oRow("Protokoll"))

			End If
		Catch ex As Exception
			' The exception is shown and swallowed, so callers only see the editors partly filled.
			MessageBox.Show("Fehler in frmPulverbuch20.LoadEntry(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
		End Try
	End Function
#End Region


	''' <summary>
	''' Eintrag wird gespeichert
	''' </summary>
#Region "SaveEntry"
	''' <summary>
	''' Validation runs first, and the database connection is opened before any row is touched. The
	''' Finally block closes the connection on every path, including when validation fails before a
	''' connection was ever opened.
	''' </summary>
	Private Function SaveEntry() As Boolean

		Try
			Dim dteNow As Date
			Dim nLfdNr As Integer
			Dim sProtokoll As String

			' Exit Try jumps to the Finally block, so no row is created or changed when validation
			' fails.
			If Not ValidateEntry() Then
				'Aufgrund der fehlenden Validierung wird der Speichervorgang Abgebrochen
				Exit Try
			End If

			' One timestamp is reused for ErstelltAm, GeaendertAm, the log header and the
			' displayed times, so all of them show the same value.
			dteNow = DateTime.Now
			nLfdNr = 0
			sProtokoll = String.Empty

			If clsFunctions.bSQLConnect() Then
				If _bNew Then
					' Neuer Datensatz
					_oRow = _atbPulverbuch.Table.NewRow
					_oRow("Buch") = sConvertToString(lueBuch.EditValue)

					' LfdNr für Buch ermitteln

					Dim sSQL As String = String.Empty
					Dim dr As SqlDataReader = Nothing

					' The running number is counted per book: one more than the highest LfdNr for
					' the same Buch value, and 1 for a book with no entries (ISNULL turns the
					' empty MAX into 0). For example, a highest value of 41 gives 42. Single
					' quotes are doubled so a book name with an apostrophe stays inside the SQL
					' literal.
					sSQL = "SELECT ISNULL(MAX(LfdNr),0) + 1 AS 'LfdNr' FROM EVBEVIOWaHaPulverbuch20 WHERE Buch = '" & Replace(sConvertToString(lueBuch.EditValue), "'", "''") & "' "
					dr = clsFunctions.SQLData.GetDataReader(sSQL)

					' An empty result aborts the save through the outer Catch before the row is
					' added to the table.
					If dr IsNot Nothing AndAlso dr.HasRows Then
						dr.Read()
						nLfdNr = nConvertToInteger(dr("LfdNr"))
						dr.Close()
						dr = Nothing
					Else
						Throw New SQLGetAdapterTableBuilderException("LfdNr für Buch '" & sConvertToString(lueBuch.EditValue) & "' konnte nicht ermittelt werden!")
					End If

					' Protokoll erstellen

					sProtokoll = "Protokoll vom: " & dteNow.ToString("dd.MM.yyyy HH:mm:ss") & ControlChars.CrLf & "Pulverbucheintrag wurde angelegt! " & ControlChars.CrLf & _sProtokollSeparator & ControlChars.CrLf

					' The new row carries the number just queried together with the log text built
					' above, which starts with a "created" header.
					_oRow("LfdNr") = nLfdNr
					_oRow("Pulverbezeichnung") = txtPulverbezeichnung.Text
					_oRow("Pulvertyp") = txtPulvertyp.Text
					_oRow("Pulverform") = txtPulverform.Text
					_oRow("Pulvercode") = txtPulvercode.Text
					_oRow("Herstellungsjahr") = txtHerstellungsjahr.Text
					_oRow("Gewicht") = dcConvertToDecimal(txtGewicht.EditValue)
					' On insert, only an empty editor becomes DBNull; the update path further down
					' also checks IsDate.
					If dteEingangsdatum.EditValue IsNot Nothing Then
						_oRow("Eingangsdatum") = dteEingangsdatum.EditValue
					Else
						_oRow("Eingangsdatum") = DBNull.Value
					End If
					_oRow("Eingangsbemerkung") = txtEingangsbemerkung.Text
					_oRow("Ueberlasser_Anrede") = cboUeberlasser_Anrede.Text
					_oRow("Ueberlasser_Firma") = txtUeberlasser_Firma.Text
					_oRow("Ueberlasser_Vorname") = txtUeberlasser_Vorname.Text
					_oRow("Ueberlasser_Nachname") = txtUeberlasser_Nachname.Text
					_oRow("Ueberlasser_Geburtsort") = txtUeberlasser_Geburtsort.Text
					If dteUeberlasser_Geburtsdatum.EditValue IsNot Nothing Then
						_oRow("Ueberlasser_Geburtsdatum") = dteUeberlasser_Geburtsdatum.EditValue
					Else
						_oRow("Ueberlasser_Geburtsdatum") = DBNull.Value
					End If
					_oRow("Ueberlasser_Strasse") = txtUeberlasser_Strasse.Text
					_oRow("Ueberlasser_PLZ") = txtUeberlasser_PLZ.Text
					_oRow("Ueberlasser_Ort") = txtUeberlasser_Ort.Text
					_oRow("Ueberlasser_Land") = txtUeberlasser_Land.Text
					If dteAusgangsdatum.EditValue IsNot Nothing Then
						_oRow("Ausgangsdatum") = dteAusgangsdatum.EditValue
					Else
						_oRow("Ausgangsdatum") = DBNull.Value
					End If
					_oRow("Ausgangsbemerkung") = txtAusgangsbemerkung.Text
					_oRow("Erwerber_Anrede") = cboErwerber_Anrede.Text
					_oRow("Erwerber_Firma") = txtErwerber_Firma.Text
					_oRow("Erwerber_Vorname") = txtErwerber_Vorname.Text
					_oRow("Erwerber_Nachname") = txtErwerber_Nachname.Text
					_oRow("Erwerber_Geburtsort") = txtErwerber_Geburtsort.Text
					If dteErwerber_Geburtsdatum.EditValue IsNot Nothing Then
						_oRow("Erwerber_Geburtsdatum") = dteErwerber_Geburtsdatum.EditValue
					Else
						_oRow("Erwerber_Geburtsdatum") = DBNull.Value
					End If
					_oRow("Erwerber_Strasse") = txtErwerber_Strasse.Text
					_oRow("Erwerber_PLZ") = txtErwerber_PLZ.Text
					_oRow("Erwerber_Ort") = txtErwerber_Ort.Text
					_oRow("Erwerber_Land") = txtErwerber_Land.Text
					_oRow("Erwerber_EWB") = txtErwerber_EWB.Text
					_oRow("Erwerber_EWB_Nummer") = txtErwerber_EWB_Nummer.Text
					_oRow("Erwerber_EWB_LfdNr") = txtErwerber_EWB_LfdNr.Text
					If dteErwerber_EWB_GueltigVon.EditValue IsNot Nothing Then
						_oRow("Erwerber_EWB_GueltigVon") = dteErwerber_EWB_GueltigVon.EditValue
					Else
						_oRow("Erwerber_EWB_GueltigVon") = DBNull.Value
					End If
					If dteErwerber_EWB_GueltigBis.EditValue IsNot Nothing Then
						_oRow("Erwerber_EWB_GueltigBis") = dteErwerber_EWB_GueltigBis.EditValue
					Else
						_oRow("Erwerber_EWB_GueltigBis") = DBNull.Value
					End If
					_oRow("Erwerber_EWB_Ausstellungsbehoerde") = txtErwerber_EWB_Ausstellungsbehoerde.Text
					If dteErwerber_EWB_Ausstellungsdatum.EditValue IsNot Nothing Then
						_oRow("Erwerber_EWB_Ausstellungsdatum") = dteErwerber_EWB_Ausstellungsdatum.EditValue
					Else
						_oRow("Erwerber_EWB_Ausstellungsdatum") = DBNull.Value
					End If
					' ErstelltAm is set only here, so it keeps its original value on all later
					' edits.
					_oRow("ErstelltAm") = dteNow
					_oRow("GeaendertAm") = dteNow
					_oRow("Protokoll") = sProtokoll

					' The row is added only once it is complete, so a failure in the steps above
					' leaves the table unchanged.
					_atbPulverbuch.Table.Rows.Add(_oRow)

				Else
					' Daten ändern
					Dim oOldRow As DataRow = Nothing
					' The snapshot has to be taken before any column is overwritten, because _oRow
					' is changed in place. The detached copy holds the old values so
					' CreateProtokoll can compare them with the new ones.
					oOldRow = _atbPulverbuch.Table.NewRow
					oOldRow.ItemArray = _oRow.ItemArray

					_oRow("Pulverbezeichnung") = txtPulverbezeichnung.Text
					_oRow("Pulvercode") = txtPulvercode.Text
					_oRow("Pulvertyp") = txtPulvertyp.Text
					_oRow("Pulverform") = txtPulverform.Text
					_oRow("Herstellungsjahr") = txtHerstellungsjahr.Text
					_oRow("Gewicht") = dcConvertToDecimal(txtGewicht.EditValue)
					' A value that is present but not a date is stored as DBNull rather than
					' failing the assignment; the same guard is used for every date column in this
					' branch.
					If dteEingangsdatum.EditValue IsNot Nothing AndAlso IsDate(dteEingangsdatum.EditValue) Then
						_oRow("Eingangsdatum") = dteEingangsdatum.EditValue
					Else
						_oRow("Eingangsdatum") = DBNull.Value
					End If
					_oRow("Eingangsbemerkung") = txtEingangsbemerkung.Text
					_oRow("Ueberlasser_Anrede") = cboUeberlasser_Anrede.Text
					_oRow("Ueberlasser_Firma") = txtUeberlasser_Firma.Text
					_oRow("Ueberlasser_Vorname") = txtUeberlasser_Vorname.Text
					_oRow("Ueberlasser_Nachname") = txtUeberlasser_Nachname.Text
					_oRow("Ueberlasser_Geburtsort") = txtUeberlasser_Geburtsort.Text
					If dteUeberlasser_Geburtsdatum.EditValue IsNot Nothing AndAlso IsDate(dteUeberlasser_Geburtsdatum.EditValue) Then
						_oRow("Ueberlasser_Geburtsdatum") = dteUeberlasser_Geburtsdatum.EditValue
					Else
						_oRow("Ueberlasser_Geburtsdatum") = DBNull.Value
					End If
					_oRow("Ueberlasser_Strasse") = txtUeberlasser_Strasse.Text
					_oRow("Ueberlasser_PLZ") = txtUeberlasser_PLZ.Text
					_oRow("Ueberlasser_Ort") = txtUeberlasser_Ort.Text
					_oRow("Ueberlasser_Land") = txtUeberlasser_Land.Text
					If dteAusgangsdatum.EditValue IsNot Nothing AndAlso IsDate(dteAusgangsdatum.EditValue) Then
						_oRow("Ausgangsdatum") = dteAusgangsdatum.EditValue
					Else
						_oRow("Ausgangsdatum") = DBNull.Value
					End If
					_oRow("Ausgangsbemerkung") = txtAusgangsbemerkung.Text
					_oRow("Erwerber_Anrede") = cboErwerber_Anrede.Text
					_oRow("Erwerber_Firma") = txtErwerber_Firma.Text
					_oRow("Erwerber_Vorname") = txtErwerber_Vorname.Text
					_oRow("Erwerber_Nachname") = txtErwerber_Nachname.Text
					_oRow("Erwerber_Geburtsort") = txtErwerber_Geburtsort.Text
					If dteErwerber_Geburtsdatum.EditValue IsNot Nothing AndAlso IsDate(dteErwerber_Geburtsdatum.EditValue) Then
						_oRow("Erwerber_Geburtsdatum") = dteErwerber_Geburtsdatum.EditValue
					Else
						_oRow("Erwerber_Geburtsdatum") = DBNull.Value
					End If
					_oRow("Erwerber_Strasse") = txtErwerber_Strasse.Text
					_oRow("Erwerber_PLZ") = txtErwerber_PLZ.Text
					_oRow("Erwerber_Ort") = txtErwerber_Ort.Text
					_oRow("Erwerber_Land") = txtErwerber_Land.Text
					_oRow("Erwerber_EWB") = txtErwerber_EWB.Text
					_oRow("Erwerber_EWB_Nummer") = txtErwerber_EWB_Nummer.Text
					_oRow("Erwerber_EWB_LfdNr") = txtErwerber_EWB_LfdNr.Text
					If dteErwerber_EWB_GueltigVon.EditValue IsNot Nothing AndAlso IsDate(dteErwerber_EWB_GueltigVon.EditValue) Then
						_oRow("Erwerber_EWB_GueltigVon") = dteErwerber_EWB_GueltigVon.EditValue
					Else
						_oRow("Erwerber_EWB_GueltigVon") = DBNull.Value
					End If
					If dteErwerber_EWB_GueltigBis.EditValue IsNot Nothing AndAlso IsDate(dteErwerber_EWB_GueltigBis.EditValue) Then
						_oRow("Erwerber_EWB_GueltigBis") = dteErwerber_EWB_GueltigBis.EditValue
					Else
						_oRow("Erwerber_EWB_GueltigBis") = DBNull.Value
					End If
					_oRow("Erwerber_EWB_Ausstellungsbehoerde") = txtErwerber_EWB_Ausstellungsbehoerde.Text
					If dteErwerber_EWB_Ausstellungsdatum.EditValue IsNot Nothing AndAlso IsDate(dteErwerber_EWB_Ausstellungsdatum.EditValue) Then
						_oRow("Erwerber_EWB_Ausstellungsdatum") = dteErwerber_EWB_Ausstellungsdatum.EditValue
					Else
						_oRow("Erwerber_EWB_Ausstellungsdatum") = DBNull.Value
					End If
					' Only GeaendertAm is updated here. Buch, LfdNr and ErstelltAm keep their
					' stored values.
					_oRow("GeaendertAm") = dteNow

					' CreateProtokoll receives the log text currently shown in the form, the old
					' snapshot, the changed row and the shared timestamp. Its result replaces the
					' Protokoll column and, further below, the text box.
					sProtokoll = CreateProtokoll(txtProtokoll.Text, oOldRow, _oRow, dteNow)
					_oRow("Protokoll") = sProtokoll
				End If

				Try
					' Writes the pending insert or modification in _atbPulverbuch to the database.
					clsFunctions.SQLData.UpdateAdapterTableBuilder(_atbPulverbuch)
				Catch
					' A new row that could not be written is taken out of the table again, so the
					' next save does not write it a second time.
					If _bNew Then
						_atbPulverbuch.Table.Rows.Remove(_oRow)
					End If
					' Rethrowing sends the error to the outer Catch for display. In the update
					' path the edited values stay in _oRow in memory.
					Throw
				End Try

				' LfdNr and the creation time are shown only after the database write has
				' succeeded.
				If _bNew Then
					txtLfdNr.EditValue = nLfdNr
					txtErstelltAm.EditValue = dteNow.ToString("dd.MM.yyyy HH:mm:ss")
				End If
				' _oRow now points to the row that was added, so the next save on this form
				' updates that row instead of inserting it again.
				_bNew = False

				' The form shows the log text that was just stored, so a later CreateProtokoll
				' call builds on it.
				txtProtokoll.Text = sProtokoll
				txtGeaendertAm.EditValue = dteNow.ToString("dd.MM.yyyy HH:mm:ss")

			Else
				' A failed connection is reported through the same Catch as all other errors.
				Throw New SQLConnectionFailedException("Verbindung zur Datenbank gescheitert!")
			End If

		Catch ex As Exception
			MessageBox.Show("Fehler in frmPulverbuch20.SaveEntry(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
		Finally
			' Runs on success, on failure and on the early exit after failed validation.
			clsFunctions.bSQLDisconnect()
		End Try

	End Function
#End Region

End Class
