' Imports rows into the table held by _atbWTBuch, which tracks items by serial number, and fills
' in any catalogue codes it can find. CheckWTSeriennummer decides whether a serial number already
' has a row. UpdateWTBuch then creates or overwrites that row from an import row. For each
' catalogue-backed column, UpdateWTBuch calls GetNWRFelder to look up the code and version in the
' XWaffeKatalog table. Each failed lookup is appended to the shared _sBemerkung, which this code
' only appends to, and that text is written into the row's Bemerkung after all lookups have run.
' Finally, the sending and receiving parties are passed on to UpdateAdressen, and GetVorlage
' copies an Excel template that matches _oArgumente.Buchart.
Imports DevExpress.Utils.Frames
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraLayout
Imports DevExpress.XtraSplashScreen
Imports Calrador.Common
Imports Calrador.Common.Functions
Imports Calrador.Shared
Imports Calrador.Shared.Funktionen
Imports Calrador.Sage.IxsaTor.XWaffeKatalogImport.WaffenKatalog
Imports System.IO
Imports System.Data.SqlClient
Imports Calrador.Common.Functions.cBasics


Partial Friend Class frmSchnittstellenimport
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Waffenteilebuch update"
    ''' <summary>
    ''' Scans every row of _atbWTBuch.Table and returns True on the first exact match of the
    ''' Seriennummer column. It returns False for an empty or missing serial number, when nothing
    ''' matches, or after reporting an exception.
    ''' </summary>
    Private Function CheckWTSeriennummer(psSeriennummer As String) As Boolean

        Try
            ' VB treats Nothing as equal to String.Empty, so the first test already stops Nothing
            ' and the Is Nothing check never decides the result.
            If psSeriennummer <> String.Empty AndAlso Not psSeriennummer Is Nothing Then
                For Each drRow As DataRow In _atbWTBuch.Table.Rows
                    If sConvertToString(drRow("Seriennummer")) = psSeriennummer Then
                        Return True
                    End If
                Next
            End If

            Return False
        Catch ex As Exception
            MessageBox.Show("Fehler in frmSchnittstellenimport.CheckWTSeriennummer(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Maps one import row onto a book row. With pbNeu the row is built from pnId and the import's
    ''' Seriennummer and is added only at the end. Without pbNeu, the existing row whose
    ''' Seriennummer equals psSeriennummer is edited in place. Returns False after showing a message
    ''' on any exception; a failure partway leaves an existing row partly updated.
    ''' </summary>
    Private Function UpdateWTBuch(poRow As DataRow, pbNeu As Boolean, pnId As Integer, Optional psSeriennummer As String = "") As Boolean
        Dim sCode As String = String.Empty
        Dim sVersion As String = String.Empty
        Dim drWT As DataRow

        Try
            If pbNeu Then
                drWT = _atbWTBuch.Table.NewRow
                drWT("WTBuch") = _oArgumente.Buch
                drWT("Id") = nConvertToInteger(pnId)
                drWT("Seriennummer") = sConvertToString(poRow("Seriennummer"))
            Else
                ' Single quotes are doubled for the Select filter syntax, so O'Neil becomes
                ' O''Neil. If there are duplicates, the first match is used. If there is no match,
                ' indexing (0) throws and the Catch returns False.
                drWT = _atbWTBuch.Table.Select("Seriennummer = '" & Replace(psSeriennummer, "'", "''") & "'")(0)
            End If

            ' These two columns are reset on every import, whether the row is new or existing.
            drWT("WaBuch") = String.Empty
            drWT("LfdNr") = 0

            drWT("Bezeichnung") = sConvertToString(poRow("Bezeichnung"))

            ' Each lookup fills sCode and sVersion ByRef. The value and its code and version are
            ' written only on a hit. On a miss the three columns keep their previous contents, and
            ' GetNWRFelder records the miss in _sBemerkung.
            If GetNWRFelder(sConvertToString(poRow("WesentlichesWaffenteil")), "wesentlicheswaffenteil", sCode, sVersion) Then
                drWT("NWRWesentlichesWaffenteil") = sConvertToString(poRow("WesentlichesWaffenteil"))
                drWT("NWRWesentlichesWaffenteilCode") = sCode
                drWT("NWRWesentlichesWaffenteilVersion") = sVersion
                ' Clearing the ByRef buffers after a hit stops this lookup's code and version from
                ' sitting in the variables when the next lookup starts.
                sVersion = String.Empty
                sCode = String.Empty
            End If

            If GetNWRFelder(sConvertToString(poRow("Herstellerbezeichnung")), "herstellerbezeichnung", sCode, sVersion) Then
                drWT("NWRHerstellerbezeichnung") = sConvertToString(poRow("Herstellerbezeichnung"))
                drWT("NWRHerstellerbezeichnungCode") = sCode
                drWT("NWRHerstellerbezeichnungVersion") = sVersion
                sVersion = String.Empty
                sCode = String.Empty
            End If

            If GetNWRFelder(sConvertToString(poRow("WaffentypFeingliederung")), "waffentypfeingliederung", sCode, sVersion) Then
                drWT("NWRwaffentypFeingliederung") = sConvertToString(poRow("WaffentypFeingliederung"))
                drWT("NWRwaffentypFeingliederungCode") = sCode
                drWT("NWRwaffentypFeingliederungVersion") = sVersion
                sVersion = String.Empty
                sCode = String.Empty
            End If


            If GetNWRFelder(sConvertToString(poRow("WaffentypAnlage1")), "waffentypanlage1", sCode, sVersion) Then
                drWT("NWRwaffentypAnlage1") = sConvertToString(poRow("WaffentypAnlage1"))
                drWT("NWRwaffentypAnlage1Code") = sCode
                drWT("NWRwaffentypAnlage1Version") = sVersion
                sVersion = String.Empty
                sCode = String.Empty
            End If

            If GetNWRFelder(sConvertToString(poRow("Waffenkategorie")), "waffenkategorie", sCode, sVersion) Then
                drWT("NWRwaffentypkategorie") = sConvertToString(poRow("Waffenkategorie"))
                drWT("NWRwaffentypkategorieCode") = sCode
                drWT("NWRwaffentypkategorieVersion") = sVersion
                sVersion = String.Empty
                sCode = String.Empty
            End If

            If GetNWRFelder(sConvertToString(poRow("WaffentechnischeAusfuehrung")), "waffentechnischeausfuehrung", sCode, sVersion) Then
                drWT("NWRwaffentechnischeAusfuehrung") = sConvertToString(poRow("WaffentechnischeAusfuehrung"))
                drWT("NWRwaffentechnischeAusfuehrungCode") = sCode
                drWT("NWRwaffentechnischeAusfuehrungVersion") = sVersion
                sVersion = String.Empty
                sCode = String.Empty
            End If

            ' All four calibre columns are looked up under the same short name,
            ' munitionsbezeichnungkaliber, each with its own import value.
            If GetNWRFelder(sConvertToString(poRow("Kaliber1")), "munitionsbezeichnungkaliber", sCode, sVersion) Then
                drWT("NWRKaliber1") = sConvertToString(poRow("Kaliber1"))
                drWT("NWRKaliber1Code") = sCode
                drWT("NWRKaliber1Version") = sVersion
                sVersion = String.Empty
                sCode = String.Empty
            End If

            If GetNWRFelder(sConvertToString(poRow("Kaliber2")), "munitionsbezeichnungkaliber", sCode, sVersion) Then
                drWT("NWRKaliber2") = sConvertToString(poRow("Kaliber2"))
                drWT("NWRKaliber2Code") = sCode
                drWT("NWRKaliber2Version") = sVersion
                sVersion = String.Empty
                sCode = String.Empty
            End If

            If GetNWRFelder(sConvertToString(poRow("Kaliber3")), "munitionsbezeichnungkaliber", sCode, sVersion) Then
                drWT("NWRKaliber3") = sConvertToString(poRow("Kaliber3"))
                drWT("NWRKaliber3Code") = sCode
                drWT("NWRKaliber3Version") = sVersion
                sVersion = String.Empty
                sCode = String.Empty
            End If

            If GetNWRFelder(sConvertToString(poRow("Kaliber4")), "munitionsbezeichnungkaliber", sCode, sVersion) Then
                drWT("NWRKaliber4") = sConvertToString(poRow("Kaliber4"))
                drWT("NWRKaliber4Code") = sCode
                drWT("NWRKaliber4Version") = sVersion
                sVersion = String.Empty
                sCode = String.Empty
            End If

            ' A non-empty year such as "1998" is stored as the integer 1998. An empty import value
            ' clears a year that is already set to DBNull, and leaves an already empty column
            ' untouched.
            If sConvertToString(poRow("Herstellungsjahr")) <> String.Empty Then
                drWT("NWRHerstellungsJahr") = nConvertToInteger(poRow("Herstellungsjahr"))
            ElseIf sConvertToString(drWT("NWRHerstellungsJahr")) <> String.Empty Then
                drWT("NWRHerstellungsJahr") = DBNull.Value
            End If

            If sConvertToString(poRow("Importjahr")) <> String.Empty Then
                drWT("NWRImportJahr") = nConvertToInteger(poRow("Importjahr"))
            ElseIf sConvertToString(drWT("NWRImportJahr")) <> String.Empty Then
                drWT("NWRImportJahr") = DBNull.Value
            End If

            ' Arrival and departure dates are copied only if IsDate accepts them, and the string
            ' is left for the DataTable column to convert. Any other text keeps the row's previous
            ' value.
            Dim sTemp As String
            sTemp = sConvertToString(poRow("Eingangsdatum"))
            If IsDate(sTemp) Then
                drWT("Eingangsdatum") = sTemp
            End If

            sTemp = sConvertToString(poRow("Ausgangsdatum"))
            If IsDate(sTemp) Then
                drWT("Ausgangsdatum") = sTemp
            End If

            ' Einlieferer columns from the import fill the row's Ueberlasser columns, and Kaeufer
            ' columns fill the Erwerber columns.
            drWT("Ueberlasser_Anrede") = sConvertToString(poRow("Einlieferer_Anrede"))
            drWT("Ueberlasser_Firma") = sConvertToString(poRow("Einlieferer_Firma"))
            drWT("Ueberlasser_Vorname") = sConvertToString(poRow("Einlieferer_Vorname"))
            drWT("Ueberlasser_Nachname") = sConvertToString(poRow("Einlieferer_Nachname"))
            drWT("Ueberlasser_Strasse") = sConvertToString(poRow("Einlieferer_Strasse"))
            drWT("Ueberlasser_PLZ") = sConvertToString(poRow("Einlieferer_PLZ"))
            drWT("Ueberlasser_Ort") = sConvertToString(poRow("Einlieferer_Ort"))
            drWT("Ueberlasser_Land") = sConvertToString(poRow("Einlieferer_Land"))
            drWT("Ueberlasser_NWRPersonID") = sConvertToString(poRow("Einlieferer_NWR_PersonenID"))
            drWT("Ueberlasser_NWRErlaubnisID") = sConvertToString(poRow("Einlieferer_NWR_ErlaubnisID"))

            drWT("Erwerber_Anrede") = sConvertToString(poRow("Kaeufer_Anrede"))
            drWT("Erwerber_Firma") = sConvertToString(poRow("Kaeufer_Firma"))
            drWT("Erwerber_Vorname") = sConvertToString(poRow("Kaeufer_Vorname"))
            drWT("Erwerber_Nachname") = sConvertToString(poRow("Kaeufer_Nachname"))
            drWT("Erwerber_Strasse") = sConvertToString(poRow("Kaeufer_Strasse"))
            drWT("Erwerber_PLZ") = sConvertToString(poRow("Kaeufer_PLZ"))
            drWT("Erwerber_Ort") = sConvertToString(poRow("Kaeufer_Ort"))
            drWT("Erwerber_Land") = sConvertToString(poRow("Kaeufer_Land"))
            drWT("Erwerber_NWRPersonID") = sConvertToString(poRow("Kaeufer_NWR_PersonenID"))
            drWT("Erwerber_NWRErlaubnisID") = sConvertToString(poRow("Kaeufer_NWR_ErlaubnisID"))
            drWT("Erwerber_EWB") = sConvertToString(poRow("Kaeufer_Waffenberechtigung"))
            drWT("Erwerber_EWB_Nummer") = sConvertToString(poRow("Kaeufer_Berechtigungsnummer"))
            drWT("Erwerber_EWB_Ausstellungsbehoerde") = sConvertToString(poRow("Kaeufer_Ausstellungsbehoerde"))

            ' Unlike the dates above, this date is converted explicitly with Convert.ToDateTime
            ' before it is assigned.
            sTemp = sConvertToString(poRow("Kaeufer_Ausstellungsdatum"))
            If IsDate(sTemp) Then
                drWT("Erwerber_EWB_Ausstellungsdatum") = Convert.ToDateTime(sTemp)
            End If

            drWT("GeaendertAm") = DateTime.Today

            ' This must come after every GetNWRFelder call so that the misses from this row are
            ' included. Because _sBemerkung is never cleared here, it also carries any misses from
            ' earlier calls.
            drWT("Bemerkung") = _sBemerkung

            ' A new row is added only after all columns are set, so a failure above never leaves a
            ' half-filled new row in the table.
            If pbNeu Then
                drWT("ErstelltAm") = DateTime.Today
                _atbWTBuch.Table.Rows.Add(drWT)
            End If

            ' The address update reports its own errors and its result is not checked, so
            ' UpdateWTBuch still returns True after it runs.
            UpdateAdressenFromWaffenteilebuch(poRow)

            Return True
        Catch ex As Exception
            MessageBox.Show("Fehler in frmSchnittstellenimport.StartUpdateWaffenteilebuch(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Builds one clsAdresse from the Einlieferer_ columns and one from the Kaeufer_ columns, and
    ''' passes each to UpdateAdressen in that order. Returns False after showing a message if any
    ''' column read or either update throws.
    ''' </summary>
    Private Function UpdateAdressenFromWaffenteilebuch(poRow As DataRow) As Boolean

        Try
            Dim oEinlieferer As New clsAdresse
            Dim oKaeufer As New clsAdresse

            oEinlieferer.Anrede = sConvertToString(poRow("Einlieferer_Anrede"))
            oEinlieferer.Firmenname = sConvertToString(poRow("Einlieferer_Firma"))
            oEinlieferer.Vorname = sConvertToString(poRow("Einlieferer_Vorname"))
            oEinlieferer.Nachname = sConvertToString(poRow("Einlieferer_Nachname"))
            oEinlieferer.Strasse = sConvertToString(poRow("Einlieferer_Strasse"))
            oEinlieferer.PLZ = sConvertToString(poRow("Einlieferer_PLZ"))
            oEinlieferer.Ort = sConvertToString(poRow("Einlieferer_Ort"))
            oEinlieferer.Land = sConvertToString(poRow("Einlieferer_Land"))
            oEinlieferer.NWRPersonID = sConvertToString(poRow("Einlieferer_NWR_PersonenID"))
            oEinlieferer.NWRErlaubnisID = sConvertToString(poRow("Einlieferer_NWR_ErlaubnisID"))

            UpdateAdressen(oEinlieferer)

            oKaeufer.Anrede = sConvertToString(poRow("Kaeufer_Anrede"))
            oKaeufer.Firmenname = sConvertToString(poRow("Kaeufer_Firma"))
            oKaeufer.Vorname = sConvertToString(poRow("Kaeufer_Vorname"))
            oKaeufer.Nachname = sConvertToString(poRow("Kaeufer_Nachname"))
            oKaeufer.Strasse = sConvertToString(poRow("Kaeufer_Strasse"))
            oKaeufer.PLZ = sConvertToString(poRow("Kaeufer_PLZ"))
            oKaeufer.Ort = sConvertToString(poRow("Kaeufer_Ort"))
            oKaeufer.Land = sConvertToString(poRow("Kaeufer_Land"))
            oKaeufer.NWRPersonID = sConvertToString(poRow("Kaeufer_NWR_PersonenID"))
            oKaeufer.NWRErlaubnisID = sConvertToString(poRow("Kaeufer_NWR_ErlaubnisID"))

            UpdateAdressen(oKaeufer)

            Return True
        Catch ex As Exception
            MessageBox.Show("Fehler in frmSchnittstellenimport.UpdateAdressenFromWaffenteilebuch(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Asks for a save location and copies the template for the current Buchart there, then opens
    ''' the copy. If the dialog is cancelled, no Return runs and the function yields the Boolean
    ''' default, False.
    ''' </summary>
    Private Function GetVorlage() As Boolean
        Dim sPfadVorlage As String
        Dim sPfadKopie As String

        Try
            sPfadVorlage = Application.StartupPath & "\Vorlagen\"
            sPfadKopie = String.Empty

            Dim fd As New SaveFileDialog()
            fd.AddExtension = True
            fd.DefaultExt = ".xlsx"
            fd.Filter = "Excel-Dateien (*.xlsx)|*.xlsx"
            fd.Title = "Speicherort der Vorlage auswählen"
            fd.InitialDirectory = "C:\"

            If fd.ShowDialog = DialogResult.OK Then
                sPfadKopie = fd.FileName

                ' Any Buchart other than the four listed falls back to ImportWaffenbuch.xlsx.
                Select Case _oArgumente.Buchart
                    Case "Waffenbuch" : sPfadVorlage &= "ImportWaffenbuch.xlsx"
                    Case "Pulverbuch" : sPfadVorlage &= "ImportPulverbuch.xlsx"
                    Case "Munitionsbuch" : sPfadVorlage &= "ImportMunitionsbuch.xlsx"
                    Case "Waffenteilebuch" : sPfadVorlage &= "ImportWaffenteilebuch.xlsx"
                    Case Else : sPfadVorlage &= "ImportWaffenbuch.xlsx"
                End Select

                ' The third argument allows an existing file at the chosen path to be overwritten.
                ' A missing template throws and is reported by the Catch.
                IO.File.Copy(sPfadVorlage, sPfadKopie, True)

                ' Process.Start opens the copied workbook with whatever program the shell
                ' associates with .xlsx. The form is then marked as using the example file, and
                ' the path field points at the copy.
                If IO.File.Exists(sPfadKopie) Then
                    Process.Start(sPfadKopie)
                    chkIstBeispiel.Checked = True
                    txtDateiPfad.Text = sPfadKopie
                End If
                Return True
            End If

        Catch ex As Exception
            MessageBox.Show("Fehler in frmSchnittstellenimport.GetVorlage(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Looks up a catalogue entry by its display name (xw_CodeName) and returns the code and
    ''' version through ByRef. Returns True on a hit. An empty sBezeichnung returns False without a
    ''' query and without adding a note, so only non-empty values that are not found become notes.
    ''' </summary>
    Private Function GetNWRFelder(sBezeichnung As String, sKurzbezeichnung As String, ByRef sCode As String, ByRef sVersion As String)
        Dim readerXW As SqlDataReader = Nothing
        Dim bReturn As Boolean = False

        Try

            If sBezeichnung <> String.Empty Then
                ' The short name matches either itself or itself plus "Code". For example,
                ' waffenkategorie matches xw_ShortName values waffenkategorie and
                ' waffenkategorieCode. Quotes are doubled in every literal.
                Dim sSQL As String = "SELECT * FROM XWaffeKatalog " &
                                     "WHERE xw_ShortName IN ('" & Replace(sKurzbezeichnung, "'", "''") & "','" & Replace(sKurzbezeichnung, "'", "''") & "Code') " &
                                     "AND xw_CodeName = '" & Replace(sBezeichnung, "'", "''") & "'"
                readerXW = clsFunctions.SQLData.GetDataReader(sSQL)
                ' Only the first row returned is read. If several catalogue rows match, the query
                ' sets no order, so which code is used is not fixed.
                If Not readerXW Is Nothing AndAlso readerXW.HasRows Then
                    readerXW.Read()
                    sCode = sConvertToString(readerXW("xw_Code"))
                    sVersion = sConvertToString(readerXW("xw_Version"))
                    bReturn = True
                Else
                    ' Each miss becomes one line of the form "shortname: value". Two misses give
                    ' "waffenkategorie: X", then a CRLF, then "munitionsbezeichnungkaliber: Y".
                    Dim sHinweis As String = sKurzbezeichnung & ": " & sBezeichnung
                    If _sBemerkung = String.Empty Then
                        _sBemerkung = sHinweis
                    Else
                        _sBemerkung &= vbCrLf & sHinweis
                    End If

                    bReturn = False
                End If


            End If
            Return bReturn
        Catch ex As Exception
            MessageBox.Show("Fehler in frmSchnittstellenimport.GetNWRFelder(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        Finally
            ' The Finally block closes the reader on every path, including a hit, a miss and an
            ' exception.
            If Not readerXW Is Nothing AndAlso Not readerXW.IsClosed Then
                readerXW.Close()
                readerXW = Nothing
            End If
        End Try
    End Function

    ''' <summary>
    ''' Same lookup and note logic as GetNWRFelder, but it matches the given value against xw_Code
    ''' instead of xw_CodeName, so the input is expected to already be a code. Its error message
    ''' uses the GetNWRFelder name.
    ''' </summary>
    Private Function GetNWRKategorie(sBezeichnung As String, sKurzbezeichnung As String, ByRef sCode As String, ByRef sVersion As String)
        Dim readerXW As SqlDataReader = Nothing
        Dim bReturn As Boolean = False

        Try

            If sBezeichnung <> String.Empty Then
                Dim sSQL As String = "SELECT * FROM XWaffeKatalog " &
                                     "WHERE xw_ShortName IN ('" & Replace(sKurzbezeichnung, "'", "''") & "','" & Replace(sKurzbezeichnung, "'", "''") & "Code') " &
                                     "AND xw_Code = '" & Replace(sBezeichnung, "'", "''") & "'"
                readerXW = clsFunctions.SQLData.GetDataReader(sSQL)
                If Not readerXW Is Nothing AndAlso readerXW.HasRows Then
                    readerXW.Read()
                    sCode = sConvertToString(readerXW("xw_Code"))
                    sVersion = sConvertToString(readerXW("xw_Version"))
                    bReturn = True
                Else
                    Dim sHinweis As String = sKurzbezeichnung & ": " & sBezeichnung
                    If _sBemerkung = String.Empty Then
                        _sBemerkung = sHinweis
                    Else
                        _sBemerkung &= vbCrLf & sHinweis
                    End If

                    bReturn = False
                End If


            End If
            Return bReturn
        Catch ex As Exception
            MessageBox.Show("Fehler in frmSchnittstellenimport.GetNWRFelder(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        Finally
            If Not readerXW Is Nothing AndAlso Not readerXW.IsClosed Then
                readerXW.Close()
                readerXW = Nothing
            End If
        End Try
    End Function

#End Region


End Class
