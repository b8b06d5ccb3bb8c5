' Imports rows from a loaded import table into two register tables, a powder book and a
' weapon-parts book, and refreshes the address records of the parties named in each row.
' StartUpdatePulverbuch loads the existing rows of the chosen book plus an empty schema table for
' inserts. It then sends each import row either to UpdatePulverbuch or to AddToPulverbuch,
' depending on whether CheckPulvercode finds its Pulvercode among the loaded rows. Both paths
' finish by calling UpdateAdressenFromPulverbuch. StartUpdateWaffenteilebuch does the same for the
' parts book, keyed on serial number with a running Id, and all changes reach the database only
' when the adapters are flushed after the loop.
Imports Calrador.Common.Classes
Imports Calrador.Common.Functions
Imports Calrador.Sage.IxsaTor.Basic20.Classes
Imports Calrador.Sage.IxsaTor.Basic20.Functions

Partial Friend Class frmSchnittstellenimport
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Münitionsbuch"
    ' Updaten der Adressen (Einlieferer)
    Private Function UpdateAdressenFromMunitionsbuch(ByVal poRow As DataRow) As Boolean
        Try
            Dim oAdresse As New clsAdresse

            ' The import row carries a single address in unprefixed columns, unlike the powder
            ' rows, which carry prefixed Einlieferer_ and Kaeufer_ blocks.
            oAdresse.Anrede = cBasics.sConvertToString(poRow("Anrede"))
            oAdresse.Firmenname = cBasics.sConvertToString(poRow("Firmenname"))
            oAdresse.Vorname = cBasics.sConvertToString(poRow("Vorname"))
            oAdresse.Nachname = cBasics.sConvertToString(poRow("Nachname"))
            oAdresse.Strasse = cBasics.sConvertToString(poRow("Strasse"))
            oAdresse.PLZ = cBasics.sConvertToString(poRow("PLZ"))
            oAdresse.Ort = cBasics.sConvertToString(poRow("Ort"))
            oAdresse.Land = cBasics.sConvertToString(poRow("Land"))

            ' A failure here is reported in its own message box and turned into False; nothing is
            ' rolled back.
            UpdateAdressen(oAdresse)

            Return True
        Catch ex As Exception
            MessageBox.Show("Fehler in frmSchnittstellenimport.UpdateAdressenFromMunitionsbuch(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function
#End Region

#Region "Pulverbuch"
    ''' <summary>
    ''' Requires _oArgumente.Buch, _oImportTable and _nCountAll to be set beforehand. If bSQLConnect
    ''' fails, the whole body is skipped and the method still reaches Return True. The disconnect in
    ''' Finally runs on every path.
    ''' </summary>
    Private Function StartUpdatePulverbuch() As Boolean
        Dim sSQL As String
        Dim sPulvercode As String
        Dim nCountOK As Integer = 0
        Dim oSQLReader As SqlClient.SqlDataReader
        Dim nLfdNr As Integer = 0

        Try
            If bSQLConnect() Then
                ' tableadapterbuilder leeren
                If _atbPulverBuchUpdate IsNot Nothing Then
                    ' Clearing and dropping the builders left by an earlier run keeps rows from a
                    ' previous import from being flushed again or matched by CheckPulvercode.
                    _atbPulverBuchUpdate.Table.Clear()
                    _atbPulverBuchUpdate = Nothing
                End If
                If _atbPulverBuchAdd IsNot Nothing Then
                    _atbPulverBuchAdd.Table.Clear()
                    _atbPulverBuchAdd = Nothing
                End If
                ' vorhandene Datensätze
                sSQL = "SELECT *  FROM EVBEVIOWaHaPulverbuch20 WHERE Buch = '" & Replace(_oArgumente.Buch, "'", "''") & "' ORDER BY LfdNr"
                ' Quotes in the book name are doubled so the value stays inside the SQL string
                ' literal. This table is the only lookup CheckPulvercode and UpdatePulverbuch
                ' search.
                _atbPulverBuchUpdate = SQLData.GetAdapterTableBuilder(sSQL, "EVBEVIOWaHaPulverbuch")
                ' neue Datensätze
                sSQL = "SELECT * FROM EVBEVIOWaHaPulverbuch20 WHERE 1 = 2"
                ' The condition 1 = 2 matches no row, so this yields an empty table with the
                ' register's columns. AddToPulverbuch fills it with new rows.
                _atbPulverBuchAdd = SQLData.GetAdapterTableBuilder(sSQL, "EVBEVIOWaHaPulverbuch")

                If _atbPulverBuchUpdate IsNot Nothing Then
                    ' LfdNr ermitteln
                    sSQL = "SELECT ISNULL(MAX(LfdNr),0) + 1 AS 'LfdNr' FROM EVBEVIOWaHaPulverbuch20 WHERE Buch = '" & Replace(_oArgumente.Buch, "'", "''") & "' "
                    oSQLReader = SQLData.GetDataReader(sSQL)
                    If oSQLReader IsNot Nothing AndAlso oSQLReader.HasRows Then
                        oSQLReader.Read()
                        ' The reader is closed here so a later query can run on the connection.
                        nLfdNr = cBasics.nConvertToInteger(oSQLReader("LfdNr"))
                        oSQLReader.Close()
                        oSQLReader = Nothing
                    Else
                        Throw New SQLGetAdapterTableBuilderException("LfdNr für Buch '" & _oArgumente.Buch & "' konnte nicht ermittelt werden!")
                    End If

                    ' A Pulvercode that is empty, or not among the loaded rows, leads to an
                    ' insert. Because only the preloaded table is searched, two import rows with
                    ' the same new code both become new rows.
                    For Each oRow As DataRow In _oImportTable.Rows
                        sPulvercode = cBasics.sConvertToString(oRow("Pulvercode"))
                        If CheckPulvercode(sPulvercode) Then
                            ' nur updaten
                            If UpdatePulverbuch(oRow, sPulvercode) Then
                                nCountOK += 1
                            End If
                        Else
                            ' neuen Datensatz hinzufügen
                            If AddToPulverbuch(oRow, nLfdNr) Then
                                nCountOK += 1
                                ' The number advances only after a successful add. With a start of
                                ' 42, three new rows get 42, 43 and 44, and a failed add leaves
                                ' its number for the next row.
                                nLfdNr += 1
                            End If
                        End If
                    Next
                End If

                ' Nothing is written to the database before this point. Updates are flushed first,
                ' then inserts.
                SQLData.UpdateAdapterTableBuilder(_atbPulverBuchUpdate)
                SQLData.UpdateAdapterTableBuilder(_atbPulverBuchAdd)
                ' nCountOK counts rows whose update or add returned True; address failures do not
                ' reduce it.
                MessageBox.Show("Es wurden " & nCountOK & " von " & _nCountAll & " Datensätzen importiert", "Meldung", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

            Return True
        Catch ex As Exception
            MessageBox.Show("Fehler in frmSchnittstellenimport.UpdatePulverbuch(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        Finally
            bSQLDisconnect()
        End Try
    End Function

    ''' <summary>
    ''' Returns True only for a non-empty code that exactly equals the Pulvercode of some loaded
    ''' row. An exception is reported and treated as not found, which sends the row down the insert
    ''' path.
    ''' </summary>
    Private Function CheckPulvercode(ByVal psPulvercode As String) As Boolean
        Try
            If psPulvercode <> String.Empty AndAlso Not psPulvercode Is Nothing Then
                For Each oRow As DataRow In _atbPulverBuchUpdate.Table.Rows
                    If cBasics.sConvertToString(oRow("Pulvercode")) = psPulvercode Then
                        ' update Datensatz
                        Return True
                    End If
                Next
            End If
            ' neuen Datensatz anlegen
            Return False
        Catch ex As Exception
            MessageBox.Show("Fehler in frmSchnittstellenimport.CheckPulvercode(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    Private Function UpdatePulverbuch(ByVal poRow As DataRow, ByVal psPulvercode As String) As Boolean
        Try
            Dim sValue As String
            ' Takes the first loaded row whose Pulvercode matches; CheckPulvercode has just
            ' confirmed that one exists. The escaped quotes keep the value inside the DataTable
            ' filter literal.
            Dim oDataRow As DataRow = _atbPulverBuchUpdate.Table.Select("Pulvercode = '" & Replace(psPulvercode, "'", "''") & "'")(0)

            ' Daten überprüfen und Updaten
            oDataRow("Pulverbezeichnung") = cBasics.sConvertToString(poRow("Pulverbezeichnung"))
            ' Writing back the same code keeps the key unchanged, since the row was selected by
            ' it.
            oDataRow("Pulvercode") = cBasics.sConvertToString(poRow("Pulvercode"))
            oDataRow("Pulvertyp") = cBasics.sConvertToString(poRow("Pulvertyp"))
            oDataRow("Pulverform") = cBasics.sConvertToString(poRow("Pulverform"))
            oDataRow("Herstellungsjahr") = cBasics.sConvertToString(poRow("Herstellungsjahr"))
            oDataRow("Gewicht") = cBasics.dcConvertToDecimal(poRow("Gewicht"))
            sValue = cBasics.sConvertToString(poRow("Eingangsdatum"))
            ' An unparsable or empty date leaves the stored value untouched instead of clearing
            ' it. The text is assigned as is, and the DataRow converts it to the column's type.
            If IsDate(sValue) Then
                oDataRow("Eingangsdatum") = sValue
            End If
            sValue = cBasics.sConvertToString(poRow("Ausgangsdatum"))
            If IsDate(sValue) Then
                oDataRow("Ausgangsdatum") = sValue
            End If

            ' The import's Einlieferer block maps one-to-one onto the register's Ueberlasser
            ' columns.
            oDataRow("Ueberlasser_Anrede") = cBasics.sConvertToString(poRow("Einlieferer_Anrede"))
            oDataRow("Ueberlasser_Firma") = cBasics.sConvertToString(poRow("Einlieferer_Firma"))
            oDataRow("Ueberlasser_Vorname") = cBasics.sConvertToString(poRow("Einlieferer_Vorname"))
            oDataRow("Ueberlasser_Nachname") = cBasics.sConvertToString(poRow("Einlieferer_Nachname"))
            oDataRow("Ueberlasser_Strasse") = cBasics.sConvertToString(poRow("Einlieferer_Strasse"))
            oDataRow("Ueberlasser_PLZ") = cBasics.sConvertToString(poRow("Einlieferer_PLZ"))
            oDataRow("Ueberlasser_Ort") = cBasics.sConvertToString(poRow("Einlieferer_Ort"))
            oDataRow("Ueberlasser_Land") = cBasics.sConvertToString(poRow("Einlieferer_Land"))

            ' The Kaeufer block maps onto the Erwerber columns, including permit type, number and
            ' issuing authority.
            oDataRow("Erwerber_Anrede") = cBasics.sConvertToString(poRow("Kaeufer_Anrede"))
            oDataRow("Erwerber_Firma") = cBasics.sConvertToString(poRow("Kaeufer_Firma"))
            oDataRow("Erwerber_Vorname") = cBasics.sConvertToString(poRow("Kaeufer_Vorname"))
            oDataRow("Erwerber_Nachname") = cBasics.sConvertToString(poRow("Kaeufer_Nachname"))
            oDataRow("Erwerber_Strasse") = cBasics.sConvertToString(poRow("Kaeufer_Strasse"))
            oDataRow("Erwerber_PLZ") = cBasics.sConvertToString(poRow("Kaeufer_PLZ"))
            oDataRow("Erwerber_Ort") = cBasics.sConvertToString(poRow("Kaeufer_Ort"))
            oDataRow("Erwerber_Land") = cBasics.sConvertToString(poRow("Kaeufer_Land"))
            oDataRow("Erwerber_EWB") = cBasics.sConvertToString(poRow("Kaeufer_Waffenberechtigung"))
            oDataRow("Erwerber_EWB_Nummer") = cBasics.sConvertToString(poRow("Kaeufer_Berechtigungsnummer"))
            oDataRow("Erwerber_EWB_Ausstellungsbehoerde") = cBasics.sConvertToString(poRow("Kaeufer_Ausstellungsbehoerde"))
            sValue = cBasics.sConvertToString(poRow("Kaeufer_Ausstellungsdatum"))
            If IsDate(sValue) Then
                ' Unlike the two dates above, this one is converted explicitly to DateTime before
                ' assignment.
                oDataRow("Erwerber_EWB_Ausstellungsdatum") = Convert.ToDateTime(sValue)
            End If

            ' Date.Today carries no time of day, so only the day of the change is recorded.
            oDataRow("GeaendertAm") = Date.Today

            ' Runs after the register row has been changed, so an address error does not undo the
            ' row update; its return value is ignored.
            UpdateAdressenFromPulverbuch(poRow)

            Return True
        Catch ex As Exception
            MessageBox.Show("Fehler in frmSchnittstellenimport.UpdatePulverbuch(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' pnLfdNr comes from the caller's running counter. This method does not check it against
    ''' existing numbers.
    ''' </summary>
    Private Function AddToPulverbuch(ByVal poRow As DataRow, ByVal pnLfdNr As Integer) As Boolean
        Try
            Dim sValue As String
            ' NewRow only creates a detached row with the table's schema; it becomes part of the
            ' insert batch at Rows.Add below.
            Dim oDataRow As DataRow = _atbPulverBuchAdd.Table.NewRow

            ' Book and running number are set here only, because updated rows keep the ones they
            ' already have.
            oDataRow("Buch") = _oArgumente.Buch
            oDataRow("LfdNr") = pnLfdNr

            oDataRow("Pulverbezeichnung") = cBasics.sConvertToString(poRow("Pulverbezeichnung"))
            oDataRow("Pulvercode") = cBasics.sConvertToString(poRow("Pulvercode"))
            oDataRow("Pulvertyp") = cBasics.sConvertToString(poRow("Pulvertyp"))
            oDataRow("Pulverform") = cBasics.sConvertToString(poRow("Pulverform"))
            oDataRow("Herstellungsjahr") = cBasics.sConvertToString(poRow("Herstellungsjahr"))
            oDataRow("Gewicht") = cBasics.dcConvertToDecimal(poRow("Gewicht"))
            sValue = cBasics.sConvertToString(poRow("Eingangsdatum"))
            ' Where a date is missing or unparsable, the column keeps the new row's default value.
            If IsDate(sValue) Then
                oDataRow("Eingangsdatum") = sValue
            End If
            sValue = cBasics.sConvertToString(poRow("Ausgangsdatum"))
            If IsDate(sValue) Then
                oDataRow("Ausgangsdatum") = sValue
            End If

            oDataRow("Ueberlasser_Anrede") = cBasics.sConvertToString(poRow("Einlieferer_Anrede"))
            oDataRow("Ueberlasser_Firma") = cBasics.sConvertToString(poRow("Einlieferer_Firma"))
            oDataRow("Ueberlasser_Vorname") = cBasics.sConvertToString(poRow("Einlieferer_Vorname"))
            oDataRow("Ueberlasser_Nachname") = cBasics.sConvertToString(poRow("Einlieferer_Nachname"))
            oDataRow("Ueberlasser_Strasse") = cBasics.sConvertToString(poRow("Einlieferer_Strasse"))
            oDataRow("Ueberlasser_PLZ") = cBasics.sConvertToString(poRow("Einlieferer_PLZ"))
            oDataRow("Ueberlasser_Ort") = cBasics.sConvertToString(poRow("Einlieferer_Ort"))
            oDataRow("Ueberlasser_Land") = cBasics.sConvertToString(poRow("Einlieferer_Land"))

            oDataRow("Erwerber_Anrede") = cBasics.sConvertToString(poRow("Kaeufer_Anrede"))
            oDataRow("Erwerber_Firma") = cBasics.sConvertToString(poRow("Kaeufer_Firma"))
            oDataRow("Erwerber_Vorname") = cBasics.sConvertToString(poRow("Kaeufer_Vorname"))
            oDataRow("Erwerber_Nachname") = cBasics.sConvertToString(poRow("Kaeufer_Nachname"))
            oDataRow("Erwerber_Strasse") = cBasics.sConvertToString(poRow("Kaeufer_Strasse"))
            oDataRow("Erwerber_PLZ") = cBasics.sConvertToString(poRow("Kaeufer_PLZ"))
            oDataRow("Erwerber_Ort") = cBasics.sConvertToString(poRow("Kaeufer_Ort"))
            oDataRow("Erwerber_Land") = cBasics.sConvertToString(poRow("Kaeufer_Land"))
            oDataRow("Erwerber_EWB") = cBasics.sConvertToString(poRow("Kaeufer_Waffenberechtigung"))
            oDataRow("Erwerber_EWB_Nummer") = cBasics.sConvertToString(poRow("Kaeufer_Berechtigungsnummer"))
            oDataRow("Erwerber_EWB_Ausstellungsbehoerde") = cBasics.sConvertToString(poRow("Kaeufer_Ausstellungsbehoerde"))
            sValue = cBasics.sConvertToString(poRow("Kaeufer_Ausstellungsdatum"))
            If IsDate(sValue) Then
                oDataRow("Erwerber_EWB_Ausstellungsdatum") = Convert.ToDateTime(sValue)
            End If

            ' Both stamps get the same day, so a fresh row shows identical creation and change
            ' dates.
            oDataRow("ErstelltAm") = Date.Today
            oDataRow("GeaendertAm") = Date.Today

            ' The row is added before the address update, so a failing address update cannot keep
            ' the row out of the batch.
            _atbPulverBuchAdd.Table.Rows.Add(oDataRow)

            UpdateAdressenFromPulverbuch(poRow)

            Return True
        Catch ex As Exception
            MessageBox.Show("Fehler in frmSchnittstellenimport.AddToPulverbuch(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Builds two separate address objects, one for the delivering party and one for the buyer, and
    ''' passes each to UpdateAdressen in that order.
    ''' </summary>
    Private Function UpdateAdressenFromPulverbuch(ByVal poRow As DataRow) As Boolean
        Try
            Dim oAdresseEinlieferer As New clsAdresse
            Dim oAdresseErwerber As New clsAdresse

            ' Update Einlieferer
            oAdresseEinlieferer.Anrede = cBasics.sConvertToString(poRow("Einlieferer_Anrede"))
            oAdresseEinlieferer.Firmenname = cBasics.sConvertToString(poRow("Einlieferer_Firma"))
            oAdresseEinlieferer.Vorname = cBasics.sConvertToString(poRow("Einlieferer_Vorname"))
            oAdresseEinlieferer.Nachname = cBasics.sConvertToString(poRow("Einlieferer_Nachname"))
            oAdresseEinlieferer.Strasse = cBasics.sConvertToString(poRow("Einlieferer_Strasse"))
            oAdresseEinlieferer.PLZ = cBasics.sConvertToString(poRow("Einlieferer_PLZ"))
            oAdresseEinlieferer.Ort = cBasics.sConvertToString(poRow("Einlieferer_Ort"))
            oAdresseEinlieferer.Land = cBasics.sConvertToString(poRow("Einlieferer_Land"))

            ' If the first UpdateAdressen call throws, the buyer address is never processed, and
            ' the method reports the error and returns False.
            UpdateAdressen(oAdresseEinlieferer)

            ' Update Erwerber
            oAdresseErwerber.Anrede = cBasics.sConvertToString(poRow("Kaeufer_Anrede"))
            oAdresseErwerber.Firmenname = cBasics.sConvertToString(poRow("Kaeufer_Firma"))
            oAdresseErwerber.Vorname = cBasics.sConvertToString(poRow("Kaeufer_Vorname"))
            oAdresseErwerber.Nachname = cBasics.sConvertToString(poRow("Kaeufer_Nachname"))
            oAdresseErwerber.Strasse = cBasics.sConvertToString(poRow("Kaeufer_Strasse"))
            oAdresseErwerber.PLZ = cBasics.sConvertToString(poRow("Kaeufer_PLZ"))
            oAdresseErwerber.Ort = cBasics.sConvertToString(poRow("Kaeufer_Ort"))
            oAdresseErwerber.Land = cBasics.sConvertToString(poRow("Kaeufer_Land"))

            ' The same prefixed Kaeufer columns that feed the Erwerber fields above are used here,
            ' so register and address data stay in step.
            UpdateAdressen(oAdresseErwerber)

            Return True
        Catch ex As Exception
            MessageBox.Show("Fehler in frmSchnittstellenimport.UpdateAdressenFromPulverbuch(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function
#End Region

#Region "WaffenteileBuch"
    ''' <summary>
    ''' Unlike the powder import, a failed connection raises an exception here. It is shown by the
    ''' Catch and makes the method return False. The disconnect in Finally still runs.
    ''' </summary>
    Private Function StartUpdateWaffenteilebuch() As Boolean
        Dim sSQL As String
        Dim sSeriennummer As String
        Dim nCountOK As Integer = 0
        Dim oSQLReader As SqlClient.SqlDataReader
        Dim nWTId As Integer
        Dim bNewWT As Boolean = False

        Try
            If Not bSQLConnect() Then
                Throw New SQLConnectionFailedException("Verbindung zur Datenbank gescheitert!")
            End If
            ' tableadapterbuilder leeren
            If _atbWTBuch IsNot Nothing Then
                ' Dropping the previous builder keeps rows from an earlier run out of this import.
                _atbWTBuch.Table.Clear()
                _atbWTBuch = Nothing
            End If

            ' vorhandene Datensätze
            sSQL = "SELECT * FROM EVBEVIOWaHaWTbuch WHERE WTBuch = '" & Replace(_oArgumente.Buch, "'", "''") & "' ORDER BY Id"
            ' Existing parts are loaded for the chosen book only, ordered by Id. A single builder
            ' holds both changed and new rows.
            _atbWTBuch = SQLData.GetAdapterTableBuilder(sSQL, "EVBEVIOWaHaWTbuch")

            If _atbWTBuch IsNot Nothing Then

                '  Id ermitteln
                sSQL = "SELECT ISNULL(MAX(Id),0) AS 'Id' FROM EVBEVIOWaHaWTBuch WHERE WTBuch = '" & Replace(_oArgumente.Buch, "'", "''") & "'"
                oSQLReader = SQLData.GetDataReader(sSQL)
                If oSQLReader IsNot Nothing AndAlso oSQLReader.HasRows Then
                    oSQLReader.Read()
                    ' This query returns the current maximum with no +1 added. For an empty book,
                    ' ISNULL yields 0.
                    nWTId = cBasics.nConvertToInteger(oSQLReader("Id"))
                    oSQLReader.Close()
                    oSQLReader = Nothing
                Else
                    Throw New SQLGetAdapterTableBuilderException("Id für Waffenteil konnte nicht ermittelt werden!")
                End If

                For Each oRow As DataRow In _oImportTable.Rows
                    sSeriennummer = cBasics.sConvertToString(oRow("Seriennummer"))
                    ' The serial-number check decides whether the row is new.
                    If CheckWTSeriennummer(sSeriennummer) Then
                        bNewWT = False
                    Else
                        bNewWT = True
                        ' The Id is raised before it is passed on, so a new part gets the next
                        ' free value. With a maximum of 7, the first new part gets 8 and the
                        ' second gets 9. An existing part is passed the current counter unchanged.
                        nWTId += 1
                    End If

                    ' All row handling, insert or update, happens inside UpdateWTBuch, driven by
                    ' bNewWT. Each True result counts toward the success total.
                    If UpdateWTBuch(oRow, bNewWT, nWTId, sSeriennummer) Then
                        nCountOK += 1
                    End If
                Next
            End If

            ' Runs even when no builder was created, because it sits outside the If above. All
            ' inserts and updates are written here in one flush.
            SQLData.UpdateAdapterTableBuilder(_atbWTBuch)
            MessageBox.Show("Es wurden " & cBasics.sConvertToString(nCountOK) & " von " & cBasics.sConvertToString(_nCountAll) & " Datensätzen importiert", "Meldung", MessageBoxButtons.OK, MessageBoxIcon.Information)

            Return True
        Catch ex As Exception
            MessageBox.Show("Fehler in frmSchnittstellenimport.StartUpdateWaffenteilebuch(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        Finally
            ' Runs on every exit path, after the success or error message has been shown.
            bSQLDisconnect()
        End Try
    End Function
#End Region

End Class
