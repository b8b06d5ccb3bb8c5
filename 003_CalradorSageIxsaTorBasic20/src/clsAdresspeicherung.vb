' Reads and writes address records and their authorization records in the database through shared
' functions. Every function opens the connection with clsFunctions.bSQLConnect, works on the
' shared clsFunctions.SQLData command or adapter builder, and disconnects in its Finally block.
' Errors are shown in a message box and not rethrown: lookups then return -1 and saves return
' False. Saves either load an empty, schema-only table to append a new row, or load the existing
' row by its key and overwrite its columns before the adapter writes the table back.
Imports System.Data.SqlClient
Imports Calrador.Common.Functions.cBasics

Friend Class clsAdresspeicherung

    ''' <summary>
    ''' Finds the ID of the address whose company, first name and last name equal the arguments.
    ''' Nothing arguments and NULL columns both compare as empty strings, so Nothing matches a
    ''' stored NULL. With several matches, ORDER BY ID DESC and the single Read return the highest
    ''' ID: IDs 12 and 40 give 40.
    ''' </summary>
    Friend Shared Function GetAdressId(ByVal sFirma As String, _
                                       ByVal sVorname As String, _
                                       ByVal sNachname As String) As Integer
        Try
            Dim sQuery As String = String.Empty
            Dim nFirmenId As Integer = 0

            ' If the connection cannot be opened, the query is skipped and the result is 0, the
            ' same as when no address matches, while -1 means an exception.
            If clsFunctions.bSQLConnect() = True Then
                sQuery = "SELECT ID FROM EVBEVIOWaHaAdressstamm" & _
                         " WHERE ISNULL(Firmenname, '') = @Firma" & _
                         " AND ISNULL(Vorname, '') = @Vorname" & _
                         " AND ISNULL(Nachname, '') = @Nachname" & _
                         " ORDER BY ID DESC"
                clsFunctions.SQLData.Command.CommandText = sQuery
                ' The command object is shared, so parameters left by an earlier query are cleared
                ' before these are added and cleared again afterwards.
                clsFunctions.SQLData.Command.Parameters.Clear()
                clsFunctions.SQLData.Command.Parameters.AddWithValue("@Firma", If(sFirma, String.Empty))
                clsFunctions.SQLData.Command.Parameters.AddWithValue("@Vorname", If(sVorname, String.Empty))
                clsFunctions.SQLData.Command.Parameters.AddWithValue("@Nachname", If(sNachname, String.Empty))
                Using oReader As SqlDataReader = clsFunctions.SQLData.Command.ExecuteReader()
                    If oReader.HasRows = True Then
                        oReader.Read()
                        nFirmenId = nConvertToInteger(oReader.Item("ID"))
                    End If
                End Using
                clsFunctions.SQLData.Command.Parameters.Clear()
            End If

            Return nFirmenId
        Catch ex As Exception
            MessageBox.Show("Fehler in clsAdresspeicherung.GetAdressId(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return -1
        Finally
            ' Runs on every path, including after Return, so the connection is closed whether the
            ' lookup found a row, found nothing or failed.
            clsFunctions.bSQLDisconnect()
        End Try
    End Function

    ''' <summary>
    ''' Writes all fields of poAdresse to the address table: it inserts when bNeu is True and
    ''' otherwise updates the row whose ID equals poAdresse.Id. Returns the result of
    ''' UpdateAdapterTableBuilder, or False after showing an error.
    ''' </summary>
    Friend Shared Function SaveAdresse(ByVal poAdresse As clsAdresse, _
                                       ByVal bNeu As Boolean) As Boolean
        Try
            Dim sQuery As String = String.Empty
            Dim oTableBuilder As tSQLData_AdapterTableBuilder = Nothing
            Dim oDataRow As DataRow

            If clsFunctions.bSQLConnect() = True Then
                If bNeu = True Then
                    ' WHERE 1 = 2 matches no row, so the builder gets an empty table that only
                    ' carries the column schema NewRow needs.
                    sQuery = "SELECT * FROM EVBEVIOWaHaAdressstamm WHERE 1 = 2"
                Else
                    sQuery = "SELECT * FROM EVBEVIOWaHaAdressstamm WHERE ID = " & poAdresse.Id
                End If
                oTableBuilder = clsFunctions.SQLData.GetAdapterTableBuilder(sQuery, "EVBEVIOWaHaAdressstamm")
                If oTableBuilder IsNot Nothing Then
                    If bNeu = True Then
                        oDataRow = oTableBuilder.Table.NewRow
                    Else
                        ' If no row has that ID, Rows(0) throws, and the catch block reports it
                        ' and returns False.
                        oDataRow = oTableBuilder.Table.Rows(0)
                    End If

                    oDataRow.Item("Anrede") = poAdresse.Anrede
                    oDataRow.Item("Nachname") = poAdresse.Nachname
                    oDataRow.Item("Vorname") = poAdresse.Vorname
                    oDataRow.Item("Firmenname") = poAdresse.Firmenname
                    oDataRow.Item("Strasse") = poAdresse.Strasse
                    oDataRow.Item("Postfach") = poAdresse.Postfach
                    oDataRow.Item("PLZ") = poAdresse.PLZ
                    oDataRow.Item("Ort") = poAdresse.Ort
                    oDataRow.Item("Land") = poAdresse.Land
                    oDataRow.Item("NWRStaatCode") = poAdresse.NWRStaatCode
                    oDataRow.Item("NWRStaat") = poAdresse.NWRStaat
                    oDataRow.Item("NWRStaatCodeVersion") = poAdresse.NWRStaatCodeVersion
                    oDataRow.Item("Telefon") = poAdresse.Telefon
                    oDataRow.Item("Telefax") = poAdresse.Telefax
                    oDataRow.Item("Mobilfunk") = poAdresse.Mobilfunk
                    oDataRow.Item("Email") = poAdresse.EMail
                    ' Date.MinValue and Date.MaxValue mark an unset birth date; the column is then
                    ' left alone, keeping its default on a new row and its stored value on an
                    ' existing one.
                    If poAdresse.Geburtsdatum <> Date.MinValue AndAlso _
                       poAdresse.Geburtsdatum <> Date.MaxValue Then
                        oDataRow.Item("Geburtsdatum") = poAdresse.Geburtsdatum
                    End If
                    oDataRow.Item("Geburtsort") = poAdresse.Geburtsort
                    oDataRow.Item("NWRPersonID") = poAdresse.NWRPersonID
                    oDataRow.Item("NWRErlaubnisID") = poAdresse.NWRErlaubnisID

                    ' Only a new row has to be attached to the table; an existing row is already
                    ' in it, and the update picks up its edits.
                    If bNeu = True Then
                        oTableBuilder.Table.Rows.Add(oDataRow)
                    End If

                    Return clsFunctions.SQLData.UpdateAdapterTableBuilder(oTableBuilder)
                Else
                    Throw New SQLGetAdapterTableBuilderException("Fehler beim Lesen der Datenbanktabelle 'EVBEVIOWaHaWaffenbuch'!" & vbCrLf & vbCrLf & sQuery)
                End If
            Else
                ' Thrown into this function's own catch block, so a failed connection is shown in
                ' the message box and the function returns False.
                Throw New SQLConnectionFailedException("Verbindung zur Datenbank gescheitert!")
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler in clsAdresspeicherung.SaveAdresse(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        Finally
            clsFunctions.bSQLDisconnect()
        End Try
    End Function

    ''' <summary>
    ''' Returns the highest LfdNr stored for this address together with this EWB number.
    ''' </summary>
    Friend Shared Function GetLfdNrBerechtigung(ByVal sEWBNummer As String, ByVal nAdressId As Integer) As Integer
        Try
            Dim sQuery As String = String.Empty
            Dim nId As Integer = 0

            If clsFunctions.bSQLConnect() = True Then
                sQuery = "SELECT Max(LfdNr) As LfdNr FROM EVBEVIOWaHaBerechtigungen" & _
                         " WHERE AdressId = '" & nAdressId & "' AND EWBNummer = @EWBNummer"

                clsFunctions.SQLData.Command.CommandText = sQuery
                clsFunctions.SQLData.Command.Parameters.Clear()
                clsFunctions.SQLData.Command.Parameters.AddWithValue("@EWBNummer", If(sEWBNummer, String.Empty))
                Using oReader As SqlDataReader = clsFunctions.SQLData.Command.ExecuteReader()
                    ' An aggregate MAX query always yields exactly one row, so HasRows is true
                    ' whenever the query runs; with no matching rows that row holds NULL.
                    If oReader.HasRows = True Then
                        oReader.Read()
                        nId = nConvertToInteger(oReader.Item("LfdNr"))
                    End If
                End Using
                clsFunctions.SQLData.Command.Parameters.Clear()
            End If

            Return nId
        Catch ex As Exception
            MessageBox.Show("Fehler in clsAdresspeicherung.GetBerechtigungsId(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return -1
        Finally
            clsFunctions.bSQLDisconnect()
        End Try
    End Function

    ''' <summary>
    ''' Computes the next free LfdNr for an address as the current maximum plus one: existing
    ''' numbers 1, 2 and 5 give 6. The maximum runs over all authorizations of the address, whatever
    ''' their EWB number.
    ''' </summary>
    Friend Shared Function GetNeuLfdNrBerechtigung(ByVal nAdressId As Integer) As Integer
        Try
            Dim sQuery As String = String.Empty
            Dim nId As Integer = 0

            If clsFunctions.bSQLConnect() = True Then
                sQuery = "SELECT Max(LfdNr) As MaxId FROM EVBEVIOWaHaBerechtigungen WHERE AdressId = " & nAdressId
                clsFunctions.SQLData.Command.CommandText = sQuery
                Using oReader As SqlDataReader = clsFunctions.SQLData.Command.ExecuteReader()
                    If oReader.HasRows = True Then
                        oReader.Read()
                        nId = nConvertToInteger(oReader.Item("MaxId")) + 1
                    End If
                End Using
            End If

            Return nId
        Catch ex As Exception
            MessageBox.Show("Fehler in clsAdresspeicherung.GetAdressId(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return -1
        Finally
            clsFunctions.bSQLDisconnect()
        End Try
    End Function

    ''' <summary>
    ''' Writes poBerechtigung for address nAdressId. It inserts when bNeu is True and otherwise
    ''' updates the row keyed by nAdressId and poBerechtigung.LfdNr. For an insert the caller
    ''' supplies LfdNr; GetNeuLfdNrBerechtigung computes the next free value for an address.
    ''' </summary>
    Friend Shared Function SaveBerechtigung(ByVal poBerechtigung As clsBerechtigung, ByVal nAdressId As Integer, ByVal bNeu As Boolean) As Boolean
        Try
            Dim sQuery As String = String.Empty
            Dim oTableBuilder As tSQLData_AdapterTableBuilder = Nothing
            Dim oDataRow As DataRow

            If clsFunctions.bSQLConnect() = True Then
                If bNeu = True Then
                    sQuery = "SELECT * FROM EVBEVIOWaHaBerechtigungen WHERE 1 = 2"
                Else
                    sQuery = "SELECT * FROM EVBEVIOWaHaBerechtigungen WHERE AdressId = " & nAdressId & " AND LfdNr = " & poBerechtigung.LfdNr
                End If
                oTableBuilder = clsFunctions.SQLData.GetAdapterTableBuilder(sQuery, "EVBEVIOWaHaBerechtigungen")
                If oTableBuilder IsNot Nothing Then
                    If bNeu = True Then
                        oDataRow = oTableBuilder.Table.NewRow
                        ' The key columns are written only for a new row; an existing row was
                        ' selected by them and keeps them.
                        oDataRow.Item("AdressId") = nAdressId
                        oDataRow.Item("LfdNr") = poBerechtigung.LfdNr
                    Else
                        oDataRow = oTableBuilder.Table.Rows(0)
                    End If
                    ' When sConvertToString gives an empty string, the column is left untouched
                    ' instead of receiving an empty id.
                    If sConvertToString(poBerechtigung.NWRErlaubnisId) <> String.Empty Then
                        oDataRow.Item("NWRErlaubnisId") = poBerechtigung.NWRErlaubnisId
                    End If
                    oDataRow.Item("EWB") = poBerechtigung.EWB
                    oDataRow.Item("EWBNummer") = poBerechtigung.EWBNummer
                    oDataRow.Item("Ausstellungsbehoerde") = poBerechtigung.Ausstellungsbehoerde
                    ' Each of the three dates is written only when it is neither Date.MinValue nor
                    ' Date.MaxValue, the values that stand for no date; clsBerechtigung starts all
                    ' three at Date.MinValue.
                    If poBerechtigung.GueltigVon <> Date.MinValue AndAlso _
                       poBerechtigung.GueltigVon <> Date.MaxValue Then
                        oDataRow.Item("GueltigVon") = poBerechtigung.GueltigVon
                    End If
                    If poBerechtigung.GueltigBis <> Date.MinValue AndAlso _
                       poBerechtigung.GueltigBis <> Date.MaxValue Then
                        oDataRow.Item("GueltigBis") = poBerechtigung.GueltigBis
                    End If
                    If poBerechtigung.Ausstellungsdatum <> Date.MinValue AndAlso _
                       poBerechtigung.Ausstellungsdatum <> Date.MaxValue Then
                        oDataRow.Item("Ausstellungsdatum") = poBerechtigung.Ausstellungsdatum
                    End If
                    If bNeu = True Then
                        oTableBuilder.Table.Rows.Add(oDataRow)
                    End If

                    Return clsFunctions.SQLData.UpdateAdapterTableBuilder(oTableBuilder)
                Else
                    Throw New SQLGetAdapterTableBuilderException("Fehler beim Lesen der Datenbanktabelle 'EVBEVIOWaHaWaffenbuch'!" & vbCrLf & vbCrLf & sQuery)
                End If
            Else
                Throw New SQLConnectionFailedException("Verbindung zur Datenbank gescheitert!")
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler in clsAdresspeicherung.SaveBerechtigung(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        Finally
            ' Closes the connection on success, after the exceptions thrown above and after any
            ' other error.
            clsFunctions.bSQLDisconnect()
        End Try
    End Function

End Class
