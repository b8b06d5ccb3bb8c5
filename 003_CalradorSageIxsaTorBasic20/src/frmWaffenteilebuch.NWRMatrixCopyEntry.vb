' Narrows the NWR weapon-type lookups using the XWaffeMatrix table, derives the weapon name from
' it, and creates one or more copies of the current weapon-part entry from the form's fields.
' CheckMatrix works downward from Feingliederung. For each next level it gets the allowed values
' from GetFilterMatrix, reloads that lookup with them, and adopts a value when exactly one is
' left. Once all three levels are known, GetWaffenbezeichnung reads the name. CopyEntry adds one
' row per requested copy to the shared _atbWTBuch table and saves it before building the next.
' Errors are shown in a message box and become an empty or False result instead of propagating.
Imports System.Data
Imports System.Data.SqlClient
Imports Calrador.Common.Functions
Imports Calrador.Libs.ErrorHandling
Imports Calrador.Libs.ErrorHandling.Exceptions

Partial Public Class frmWaffenteilebuch
    Inherits DevExpress.XtraEditors.XtraForm

#Region "NWR Matrix und Waffenbezeichnung"

#Region "Methoden"

    ''' <summary>
    ''' Matrix aufrufen und Waffenkategorien filtern bzw. Bezeichnung eintragen
    ''' </summary>
    Private Function CheckMatrix(psFeingliederung As String, psAnlage1 As String, psKategorie As String) As Boolean

        ' Starts as True so every path that completes without an exception reports success,
        ' including when nothing needed to be narrowed.
        CheckMatrix = True

        Dim sWhereStatement As String = String.Empty

        Try

            ' Lookups are narrowed only for new NWR data and only when a Feingliederung is known,
            ' because each filter below is keyed on it; the filling of lookups and the name
            ' further down runs in every case.
            If _bNWRNeu Then
                If psFeingliederung <> String.Empty Then

                    '  Einstellung der Anzeige der NWR - Daten
                    If psAnlage1 = String.Empty Then
                        ' The Anlage1 lookup is cleared before reloading so the fill step below
                        ' can set it from the derived code.
                        lueNWRwaffentypAnlage1.EditValue = String.Empty
                        ' Asks for the WaffentypAnlage1 values the matrix allows for this
                        ' Feingliederung. For example, Feingliederung 3 with matrix rows 1, 1 and
                        ' 2 yields the list '1','1','2', which is passed on as the lookup's
                        ' filter.
                        sWhereStatement = GetFilterMatrix("WaffentypAnlage1", psFeingliederung, String.Empty, String.Empty)
                        If sWhereStatement <> String.Empty Then
                            GetDataNWRWaffentypAnlage1(sWhereStatement)
                            ' If exactly one row is left after the reload, its code is taken as
                            ' Anlage1. This lets the Kategorie filter below be narrowed by Anlage1
                            ' as well, and lets the name be looked up without user input.
                            If _dtbNWRWaffentyp.Rows.Count = 1 Then
                                psAnlage1 = sConvertToString(_dtbNWRWaffentyp.Rows(0)("xw_Code"))
                            End If
                        Else
                            ' An empty filter means no matrix rows matched or the query failed, so
                            ' the lookup is reloaded without restriction instead of showing
                            ' nothing.
                            GetDataNWRWaffentypAnlage1("")
                            lueNWRwaffentypAnlage1.EditValue = String.Empty
                        End If

                        ' Runs after the Anlage1 step so that a code derived there already
                        ' restricts the categories. If Anlage1 is still empty, GetFilterMatrix
                        ' simply omits that condition.
                        If psKategorie = String.Empty Then
                            lueNWRwaffentypkategorie.EditValue = String.Empty
                            sWhereStatement = GetFilterMatrix("Kategorie", psFeingliederung, psAnlage1, String.Empty)
                            If sWhereStatement <> String.Empty Then
                                GetDataNWRWaffenkategorie(sWhereStatement)
                                ' Same single-match rule as for Anlage1: with only one allowed
                                ' category, it becomes psKategorie.
                                If _dtbNWRWaffenkategorie.Rows.Count = 1 Then
                                    psKategorie = sConvertToString(_dtbNWRWaffenkategorie.Rows(0)("xw_Code"))
                                End If
                            Else
                                GetDataNWRWaffenkategorie("")
                                lueNWRwaffentypkategorie.EditValue = String.Empty
                            End If
                        End If
                    Else
                        ' When the caller already supplied Anlage1, only the category still needs
                        ' narrowing, filtered by both known levels.
                        If psKategorie = String.Empty Then
                            lueNWRwaffentypkategorie.EditValue = String.Empty
                            sWhereStatement = GetFilterMatrix("Kategorie", psFeingliederung, psAnlage1, String.Empty)
                            If sWhereStatement <> String.Empty Then
                                GetDataNWRWaffenkategorie(sWhereStatement)
                                If _dtbNWRWaffenkategorie.Rows.Count = 1 Then
                                    psKategorie = sConvertToString(_dtbNWRWaffenkategorie.Rows(0)("xw_Code"))
                                End If
                            Else
                                GetDataNWRWaffenkategorie("")
                                lueNWRwaffentypkategorie.EditValue = String.Empty
                            End If
                        End If
                    End If

                End If
            End If

            ' Hier wird über die Where Bedingung jeweils aus dem Datensatz eingetragen
            If lueNWRwaffentypFeingliederung.EditValue = String.Empty AndAlso psFeingliederung <> String.Empty Then
                ' Each lookup is positioned only while it is still empty, by finding the
                ' data-source row whose xw_Code equals the known or derived code, so a value the
                ' user has already chosen is kept.
                lueNWRwaffentypFeingliederung.ItemIndex = lueNWRwaffentypFeingliederung.Properties.GetDataSourceRowIndex("xw_Code", psFeingliederung)
            End If
            If lueNWRwaffentypAnlage1.EditValue = String.Empty AndAlso psAnlage1 <> String.Empty Then
                lueNWRwaffentypAnlage1.ItemIndex = lueNWRwaffentypAnlage1.Properties.GetDataSourceRowIndex("xw_Code", psAnlage1)
            End If
            If lueNWRwaffentypkategorie.EditValue = String.Empty AndAlso psKategorie <> String.Empty Then
                lueNWRwaffentypkategorie.ItemIndex = lueNWRwaffentypkategorie.Properties.GetDataSourceRowIndex("xw_Code", psKategorie)
            End If

            ' The name is filled only into an empty field and only when all three codes are known,
            ' because GetWaffenbezeichnung needs each of them in its WHERE clause; text already
            ' entered stays untouched.
            If txtBezeichnung.Text = String.Empty Then
                If psFeingliederung <> String.Empty AndAlso psAnlage1 <> String.Empty AndAlso psKategorie <> String.Empty Then
                    txtBezeichnung.Text = GetWaffenbezeichnung(psFeingliederung, psAnlage1, psKategorie)
                End If
            End If

        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.CheckMatrix(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Any failure during narrowing or lookup ends with False after the message box.
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Matrix aufrufen und Filter holen
    ''' </summary>
    Private Function GetFilterMatrix(psArt As String, psFeingliederung As String, psAnlage1 As String, psKategorie As String) As String

        ' Becomes the comma-separated list of quoted values that CheckMatrix passes to the lookup
        ' reload methods.
        Dim sFilter As String = String.Empty
        Dim sSQL As String = String.Empty

        Dim sWhere As String = String.Empty
        Dim sWhere1 As String = String.Empty
        Dim sWhere2 As String = String.Empty

        Try
            ' Each level adds its condition only when it has a value. The first present condition
            ' starts with WHERE and later ones with AND, so any subset of the three produces valid
            ' syntax.
            If psFeingliederung <> String.Empty Then
                sWhere = " WHERE WaffentypFeingliederung = " & psFeingliederung
            End If

            If psAnlage1 <> String.Empty Then
                ' Feingliederung and Anlage1 are inserted without quotes, so they must be numeric
                ' text for the statement to parse.
                sWhere1 = IIf(psFeingliederung <> String.Empty, " AND WaffentypAnlage1 = " & psAnlage1, " WHERE WaffentypAnlage1 = " & psAnlage1)
            End If

            If psKategorie <> String.Empty Then
                ' Kategorie is inserted as a string literal with apostrophes doubled. It uses AND
                ' whenever either earlier condition was added.
                sWhere2 = IIf(psFeingliederung <> String.Empty OrElse psAnlage1 <> String.Empty, " AND Kategorie = '" & psKategorie.Replace("'", "''") & "'", " WHERE Kategorie = '" & psKategorie.Replace("'", "''") & "'")
            End If

            ' psArt names the selected column directly ("WaffentypAnlage1" or "Kategorie" from
            ' CheckMatrix), so the result holds the values allowed at that level. There is no
            ' DISTINCT, so duplicates remain in the list.
            sSQL = "SELECT " & psArt & " FROM XWaffeMatrix" & sWhere & sWhere1 & sWhere2

            Dim dt As DataTable = clsFunctions.SQLData.GetDataTable(sSQL, "Filter")
            For Each dr As DataRow In dt.Rows
                sFilter += "'" & sConvertToString(dr(0)) & "',"
            Next
            ' Removes the trailing comma left by the loop. With no rows the result is the empty
            ' string, which CheckMatrix reads as "no filter".
            sFilter = sFilter.Trim(","c)

            Return sFilter

        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.CheckMatrix(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return String.Empty
        End Try

    End Function

    ''' <summary>
    ''' Waffenbezeichnung aus Matrix holen
    ''' </summary>
    Private Function GetWaffenbezeichnung(psFeingliederung As String, psAnlage1 As String, psKategorie As String) As String

        Dim sBezeichnung As String = String.Empty
        Dim sSQL As String

        Try
            ' All three criteria are required. Kategorie is quoted and escaped, while the two type
            ' codes are inserted unquoted, as numbers.
            sSQL = "SELECT Bezeichnung FROM XWaffeMatrix WHERE Kategorie = '" & psKategorie.Replace("'", "''") &
                "' AND WaffentypAnlage1 = " & psAnlage1 & " AND WaffentypFeingliederung = " & psFeingliederung
            Dim dt As DataTable = clsFunctions.SQLData.GetDataTable(sSQL, "Bezeichnung")

            If dt IsNot Nothing AndAlso dt.Rows.Count > 0 Then
                ' If several matrix rows match, the loop leaves the last row's name. With no rows,
                ' or no table, the empty string is returned and CheckMatrix leaves the field
                ' blank.
                For Each dr As DataRow In dt.Rows
                    sBezeichnung = sConvertToString(dr("Bezeichnung"))
                Next
            End If

            Return sBezeichnung

        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.GetWaffenbezeichnung(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return String.Empty
        End Try

    End Function

#End Region

#End Region

#Region "Datensatz kopieren"
    ''' <summary>
    ''' Creates poOptionen.Anzahl new entries in the book selected in lueBuch, each built from the
    ''' form's current field values, and returns True after all are saved. On an exception the
    ''' message is shown and the function ends without a Return, so the caller receives False.
    ''' </summary>
    Private Function CopyEntry(poOptionen As clsOptionenDatensatzKopieren) As Boolean
        Try
            ' Taken once, so every copy in this run shares the same creation, change and protocol
            ' timestamp.
            Dim dtmNow As DateTime = DateTime.Now
            Dim nId As Integer = 0
            Dim sProtokoll As String = String.Empty
            Dim i As Integer
            Dim nSeriennummer As Integer = 0

            If clsFunctions.bSQLConnect Then

                ' An Anzahl of zero or less skips the loop, saves nothing and still returns True.
                For i = 1 To poOptionen.Anzahl

                    Dim drNew As DataRow = _atbWTBuch.Table.NewRow

                    drNew("WTBuch") = sConvertToString(lueBuch.EditValue)

                    ' neue Id abfragen
                    Dim sSQL As String = String.Empty
                    Dim drId As SqlClient.SqlDataReader = Nothing

                    ' The next Id is counted per book: the largest existing Id for this WTBuch
                    ' plus one, or 1 for an empty book. This query runs again in every iteration,
                    ' and each row is saved before the next query, so consecutive copies receive
                    ' consecutive Ids.
                    sSQL = "SELECT ISNULL(MAX(Id),0) + 1 AS 'Id' FROM EVBEVIOWaHaWTBuch WHERE WTBuch = '" & sConvertToString(lueBuch.EditValue).Replace("'", "''") & "'"
                    If Not clsFunctions.SQLData.IsConnected Then clsFunctions.bSQLConnect()
                    drId = clsFunctions.SQLData.GetDataReader(sSQL)

                    ' The reader is closed as soon as the Id is read, before the catalog lookups
                    ' and the save that follow.
                    If drId IsNot Nothing AndAlso drId.HasRows Then
                        drId.Read()
                        nId = nConvertToInteger(drId("Id"))
                        drId.Close()
                        drId = Nothing
                    Else
                        ' Without an Id the loop stops; copies saved in earlier iterations remain
                        ' in the database.
                        Throw New SQLGetAdapterTableBuilderException("Id für das neue Waffenteil konnte nicht ermittelt werden!")
                    End If

                    ' Every copy gets a fresh protocol that records only its creation by the copy
                    ' function, followed by the separator line.
                    sProtokoll = "Protokoll vom: " & dtmNow.ToString("dd.MM.yyyy HH:mm:ss") & vbNewLine &
                        "Waffenteil wurde durch Kopiefunktion angelegt! " & vbNewLine &
                        _sProtokollSeparator & vbNewLine

                    drNew("Id") = nId
                    ' LfdNr is set to 0 for every copy; any other numbering is not assigned here.
                    drNew("LfdNr") = 0
                    drNew("Bezeichnung") = sConvertToString(txtBezeichnung.Text)

                    If poOptionen.AutoNummernvergabe Then
                        Dim sSeriennummer As String = String.Empty
                        ' The number is padded to as many digits as Anzahl has. With prefix "A-",
                        ' Startnummer 5 and Anzahl 12, the format is "00" and the copies get A-05
                        ' through A-16. With Anzahl 100 the format becomes "000".
                        sSeriennummer = poOptionen.Seriennummer & Format(nConvertToInteger(poOptionen.Startnummer + nSeriennummer), New String("0"c, Len(poOptionen.Anzahl.ToString)))
                        drNew("Seriennummer") = sSeriennummer
                    Else
                        drNew("Seriennummer") = String.Empty
                    End If

                    ' Each NWR lookup with a value stores three things: its code, its display
                    ' text, and the catalog version read from XWaffeKatalog under that lookup's
                    ' catalog short name. Empty lookups leave all three columns unassigned.
                    If sConvertToString(lueNWRWesentlichesWaffenteil.EditValue) <> String.Empty Then
                        drNew("NWRWesentlichesWaffenteilCode") = sConvertToString(lueNWRWesentlichesWaffenteil.EditValue)
                        drNew("NWRWesentlichesWaffenteil") = sConvertToString(lueNWRWesentlichesWaffenteil.Text)
                        drNew("NWRWesentlichesWaffenteilVersion") = clsFunctions.SQLData.GetStringFromDB("XWaffeKatalog", "xw_Version", "xw_ShortName = 'wesentlicheswaffenteil' AND xw_Code = '" & sConvertToString(lueNWRWesentlichesWaffenteil.EditValue).Replace("'", "''") & "'")
                    End If
                    If sConvertToString(lueNWRHerstellerbezeichnung.EditValue) <> String.Empty Then
                        drNew("NWRHerstellerbezeichnungCode") = sConvertToString(lueNWRHerstellerbezeichnung.EditValue)
                        drNew("NWRHerstellerbezeichnung") = sConvertToString(lueNWRHerstellerbezeichnung.Text)
                        drNew("NWRHerstellerbezeichnungVersion") = clsFunctions.SQLData.GetStringFromDB("XWaffeKatalog", "xw_Version", "xw_ShortName = 'herstellerbezeichnung' AND xw_Code = '" & sConvertToString(lueNWRHerstellerbezeichnung.EditValue).Replace("'", "''") & "'")
                    End If
                    drNew("NWRHerstellerbezeichnungText") = sConvertToString(txtNWRHerstellerbezeichnungText.Text)
                    drNew("NWRModellbezeichnung") = sConvertToString(txtNWRModellbezeichnung.Text)

                    ' All four calibre lookups use the same catalog short name,
                    ' munitionsbezeichnungkaliber.
                    If sConvertToString(lueNWRKaliber1.EditValue) <> String.Empty Then
                        drNew("NWRKaliber1Code") = sConvertToString(lueNWRKaliber1.EditValue)
                        drNew("NWRKaliber1") = sConvertToString(lueNWRKaliber1.Text)
                        drNew("NWRKaliber1Version") = clsFunctions.SQLData.GetStringFromDB("XWaffeKatalog", "xw_Version", "xw_ShortName = 'munitionsbezeichnungkaliber' AND xw_Code = '" & sConvertToString(lueNWRKaliber1.EditValue).Replace("'", "''") & "'")
                    End If
                    If sConvertToString(lueNWRKaliber2.EditValue) <> String.Empty Then
                        drNew("NWRKaliber2Code") = sConvertToString(lueNWRKaliber2.EditValue)
                        drNew("NWRKaliber2") = sConvertToString(lueNWRKaliber2.Text)
                        drNew("NWRKaliber2Version") = clsFunctions.SQLData.GetStringFromDB("XWaffeKatalog", "xw_Version", "xw_ShortName = 'munitionsbezeichnungkaliber' AND xw_Code = '" & sConvertToString(lueNWRKaliber2.EditValue).Replace("'", "''") & "'")
                    End If
                    If sConvertToString(lueNWRKaliber3.EditValue) <> String.Empty Then
                        drNew("NWRKaliber3Code") = sConvertToString(lueNWRKaliber3.EditValue)
                        drNew("NWRKaliber3") = sConvertToString(lueNWRKaliber3.Text)
                        drNew("NWRKaliber3Version") = clsFunctions.SQLData.GetStringFromDB("XWaffeKatalog", "xw_Version", "xw_ShortName = 'munitionsbezeichnungkaliber' AND xw_Code = '" & sConvertToString(lueNWRKaliber3.EditValue).Replace("'", "''") & "'")
                    End If
                    If sConvertToString(lueNWRKaliber4.EditValue) <> String.Empty Then
                        drNew("NWRKaliber4Code") = sConvertToString(lueNWRKaliber4.EditValue)
                        drNew("NWRKaliber4") = sConvertToString(lueNWRKaliber4.Text)
                        drNew("NWRKaliber4Version") = clsFunctions.SQLData.GetStringFromDB("XWaffeKatalog", "xw_Version", "xw_ShortName = 'munitionsbezeichnungkaliber' AND xw_Code = '" & sConvertToString(lueNWRKaliber4.EditValue).Replace("'", "''") & "'")
                    End If
                    If sConvertToString(lueNWRwaffentechnischeAusfuehrung.EditValue) <> String.Empty Then
                        drNew("NWRwaffentechnischeAusfuehrungCode") = sConvertToString(lueNWRwaffentechnischeAusfuehrung.EditValue)
                        drNew("NWRwaffentechnischeAusfuehrung") = sConvertToString(lueNWRwaffentechnischeAusfuehrung.Text)
                        drNew("NWRwaffentechnischeAusfuehrungVersion") = clsFunctions.SQLData.GetStringFromDB("XWaffeKatalog", "xw_Version", "xw_ShortName = 'waffentechnischeausfuehrung' AND xw_Code = '" & sConvertToString(lueNWRwaffentechnischeAusfuehrung.EditValue).Replace("'", "''") & "'")
                    End If
                    If sConvertToString(lueNWRwaffentypFeingliederung.EditValue) <> String.Empty Then
                        drNew("NWRwaffentypFeingliederungCode") = sConvertToString(lueNWRwaffentypFeingliederung.EditValue)
                        drNew("NWRwaffentypFeingliederung") = sConvertToString(lueNWRwaffentypFeingliederung.Text)
                        drNew("NWRwaffentypFeingliederungVersion") = clsFunctions.SQLData.GetStringFromDB("XWaffeKatalog", "xw_Version", "xw_ShortName = 'waffentypfeingliederung' AND xw_Code = '" & sConvertToString(lueNWRwaffentypFeingliederung.EditValue).Replace("'", "''") & "'")
                    End If
                    If sConvertToString(lueNWRwaffentypAnlage1.EditValue) <> String.Empty Then
                        drNew("NWRwaffentypAnlage1Code") = sConvertToString(lueNWRwaffentypAnlage1.EditValue)
                        drNew("NWRwaffentypAnlage1") = sConvertToString(lueNWRwaffentypAnlage1.Text)
                        drNew("NWRwaffentypAnlage1Version") = clsFunctions.SQLData.GetStringFromDB("XWaffeKatalog", "xw_Version", "xw_ShortName = 'waffentypanlage1' AND xw_Code = '" & sConvertToString(lueNWRwaffentypAnlage1.EditValue).Replace("'", "''") & "'")
                    End If
                    If sConvertToString(lueNWRwaffentypkategorie.EditValue) <> String.Empty Then
                        drNew("NWRwaffentypkategorieCode") = sConvertToString(lueNWRwaffentypkategorie.EditValue)
                        drNew("NWRwaffentypkategorie") = sConvertToString(lueNWRwaffentypkategorie.Text)
                        drNew("NWRwaffentypkategorieVersion") = clsFunctions.SQLData.GetStringFromDB("XWaffeKatalog", "xw_Version", "xw_ShortName = 'waffenkategorie' AND xw_Code = '" & sConvertToString(lueNWRwaffentypkategorie.EditValue).Replace("'", "''") & "'")
                    End If
                    ' Years that are zero or not convertible to a positive number leave the column
                    ' unassigned in the new row.
                    If cBasics.nConvertToInteger(txtNWRImportJahr.Text) > 0 Then
                        drNew("NWRImportJahr") = cBasics.nConvertToInteger(txtNWRImportJahr.Text)
                    End If
                    If cBasics.nConvertToInteger(txtNWRHstJahr.Text) > 0 Then
                        drNew("NWRHerstellungsJahr") = cBasics.nConvertToInteger(txtNWRHstJahr.Text)
                    End If

                    drNew("ErstelltAm") = dtmNow
                    drNew("GeaendertAm") = dtmNow
                    ' Eingangsdatum
                    If dteEingangsdatum.EditValue IsNot Nothing Then
                        ' A missing date is stored as DBNull, because the row column cannot take
                        ' Nothing directly.
                        drNew("Eingangsdatum") = dteEingangsdatum.EditValue
                    Else
                        drNew("Eingangsdatum") = DBNull.Value
                    End If
                    ' Eingangsbemerkung
                    drNew("Eingangsbemerkung") = txtEingangsbemerkung.Text
                    ' Überlasser
                    drNew("Ueberlasser_Anrede") = cboUeberlasser_Anrede.Text
                    drNew("Ueberlasser_Firma") = txtUeberlasser_Firma.Text
                    drNew("Ueberlasser_Vorname") = txtUeberlasser_Vorname.Text
                    drNew("Ueberlasser_Nachname") = txtUeberlasser_Nachname.Text
                    drNew("Ueberlasser_Geburtsort") = txtUeberlasser_Geburtsort.Text
                    If dteUeberlasser_Geburtsdatum.EditValue IsNot Nothing Then
                        drNew("Ueberlasser_Geburtsdatum") = dteUeberlasser_Geburtsdatum.EditValue
                    Else
                        drNew("Ueberlasser_Geburtsdatum") = DBNull.Value
                    End If
                    drNew("Ueberlasser_Strasse") = txtUeberlasser_Strasse.Text
                    drNew("Ueberlasser_Postfach") = txtUeberlasser_Postfach.Text
                    drNew("Ueberlasser_PLZ") = txtUeberlasser_PLZ.Text
                    drNew("Ueberlasser_Ort") = txtUeberlasser_Ort.Text
                    drNew("Ueberlasser_Land") = txtUeberlasser_Land.Text
                    drNew("Ueberlasser_NWRPersonID") = txtUeberlasser_NWRPersonID.Text
                    drNew("Ueberlasser_NWRErlaubnisID") = txtUeberlasser_NWRErlaubnisID.Text
                    drNew("Ueberlasser_NWRInBesitz") = chkUeberlasser_NWRInBesitz.EditValue
                    ' Protokoll
                    drNew("Protokoll") = sProtokoll
                    ' The row is added to the shared adapter table and written straight away, so
                    ' the next iteration's MAX(Id) query already sees it.
                    _atbWTBuch.Table.Rows.Add(drNew)
                    clsFunctions.SQLData.UpdateAdapterTableBuilder(_atbWTBuch)
                    ' Advances the offset added to Startnummer for the next copy's serial number.
                    nSeriennummer += 1
                Next
                Return True
            Else
                Throw New SQLConnectionFailedException("Verbindung zur Datenbank gescheitert!")
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenteilebuch.CopyEntry(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' The connection is closed after success and after failure alike.
            clsFunctions.bSQLDisconnect()
        End Try
    End Function
#End Region

End Class
