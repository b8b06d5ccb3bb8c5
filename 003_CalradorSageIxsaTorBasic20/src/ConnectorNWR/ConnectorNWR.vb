Imports System.Data.SqlClient
Imports System.Data.SqlTypes
Imports System.IO
Imports System.Net
Imports System.Text
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports Calrador.Common.Functions
Imports Calrador.Sage.IxsaTor.ConnectorNWR.Objects

Namespace Global.Calrador.Sage.IxsaTor.ConnectorNWR

    ''' <summary>
    ''' Meldet an das Nationale Waffenregister (NWR). Jede Meldung wird vor dem Senden im Meldecenter
    ''' festgehalten (SlIn, ihre Waffenteile in SlInWT), jede Antwort des Registers als eigene Zeile in
    ''' SlOut. Statuscode 0 bis 3 heißt offen, 4 verarbeitet, 5 abgelehnt oder nicht übermittelt. Die
    ''' vom Register vergebenen Ids (SlOut.WaffeID, Waffenteil1ID bis Waffenteil5ID) schreibt das
    ''' Meldecenter in die Bücher zurück.
    ''' Die Plattform (Grundlagen 36) ist die Adresse des Registers; mit jeder Anfrage gehen die
    ''' Anwenderkennung und der Schlüssel (die entschlüsselte PIN aus Grundlagen 37) als Anmeldung mit.
    ''' </summary>
    Public Class ConnectorNWR

        ''' <summary>
        ''' Status 5 is written in two cases: when Melde gets no readable answer at all, and when
        ''' LiesZahl finds no statuscode. In both cases Melde treats the report as not accepted,
        ''' because it accepts only codes 0 to 4, and PruefeAlleOffeneMeldungen never asks about it
        ''' again.
        ''' </summary>
        Private Const STATUS_NICHT_ANGENOMMEN As Integer = 5
        ''' <summary>
        ''' Meldungsart der Rückabwicklung; unter dieser Art sucht das Meldecenter sie in SlOut.
        ''' </summary>
        Private Const MELDUNGSART_RUECKABWICKLUNG As Integer = 19
        ''' <summary>
        ''' SlOut hat Platz für die Ids von fünf Waffenteilen.
        ''' </summary>
        Private Const ANZAHL_WAFFENTEILE As Integer = 5

        ''' <summary>
        ''' Every FuehreAus and LeseTabelle call opens its own SqlConnection with this string. No
        ''' connection is kept between calls.
        ''' </summary>
        Private ReadOnly _sConnectionString As String
        ''' <summary>
        ''' Stays empty with the one-argument constructor. Sende then throws before any request is
        ''' made, and Melde records that throw as a report that was not transmitted.
        ''' </summary>
        Private ReadOnly _sPlattform As String = String.Empty
        Private ReadOnly _sSchluessel As String = String.Empty
        ''' <summary>
        ''' Used twice: as the user name of the Basic authentication in Sende, and as the
        ''' anwenderkennung inside the melder object of every POST.
        ''' </summary>
        Private _sAnwenderkennung As String = String.Empty
        ''' <summary>
        ''' These three identifiers stay empty until AktivierenNWR_IDs is called. Reports sent
        ''' before that carry empty melder values.
        ''' </summary>
        Private _sErlaubnisID As String = String.Empty
        Private _sPersonenID As String = String.Empty

        ''' <summary>
        ''' Nur für UpdateDatenbank: ohne Plattform kann nichts gemeldet werden.
        ''' </summary>
        Public Sub New(ByVal psConnectionString As String)
            ' Only the connection string is set here. Any report made through an instance built
            ' this way fails in Sende on the empty platform.
            _sConnectionString = psConnectionString
        End Sub

        Public Sub New(ByVal psPlattform As String, ByVal psSchluessel As String, ByVal psConnectionString As String)
            ' The platform must end up as an absolute URI, because Sende checks it on every
            ' request. The key is only used as the password part of the Basic authorization
            ' header.
            _sPlattform = cBasics.sConvertToString(psPlattform)
            _sSchluessel = cBasics.sConvertToString(psSchluessel)
            _sConnectionString = psConnectionString
        End Sub

#Region " Öffentliche Methoden "

        ''' <summary>
        ''' Setzt den Melder: Anwenderkennung (Grundlagen 31), Erlaubnis-Id (33) und Personen-Id (32)
        ''' des Händlers. Sie gehen mit jeder folgenden Meldung an das Register.
        ''' </summary>
        Public Function AktivierenNWR_IDs(ByVal psAnwenderkennung As String, ByVal psErlaubnisID As String, ByVal psPersonenID As String) As Boolean
            ' Nothing is checked or sent here. The values are only stored, and Melde copies them
            ' into each later report, so the call must come before the first report.
            _sAnwenderkennung = cBasics.sConvertToString(psAnwenderkennung)
            _sErlaubnisID = cBasics.sConvertToString(psErlaubnisID)
            _sPersonenID = cBasics.sConvertToString(psPersonenID)
            ' The result is True in every case, so callers cannot learn anything from it.
            Return True
        End Function

        ''' <summary>
        ''' Legt die Tabellen des Meldecenters an, soweit sie fehlen: SlIn (Meldungen), SlInWT (ihre
        ''' Waffenteile) und SlOut (Antworten des Registers).
        ''' </summary>
        Public Function UpdateDatenbank() As Boolean
            ' Each statement creates its table only when OBJECT_ID finds no table of that name.
            ' Running the method again is therefore harmless, but a table that already exists
            ' keeps its old columns.
            Try
                ' Columns prefixed with K_ in SlIn hold the report as it was made. Meldungsart is
                ' stored as varchar, which is why the callers pass CStr of the numeric kind.
                FuehreAus("IF OBJECT_ID('SlIn') IS NULL BEGIN " &
                          "CREATE TABLE [dbo].[SlIn](" &
                          " [SlInID] [int] IDENTITY(1,1) NOT NULL," &
                          " [Erstellungszeitpunkt] [datetime] NULL," &
                          " [K_MeldungID] [int] NULL," &
                          " [K_Meldungsart] [varchar](10) NULL," &
                          " [K_RecursiveMeldungID] [int] NULL," &
                          " [Storno_MeldungID] [int] NULL," &
                          " [Storno_Meldungsart] [varchar](10) NULL," &
                          " [K_Datum] [datetime] NULL," &
                          " [K_Artikelnummer] [varchar](50) NULL," &
                          " [K_Seriennummer] [varchar](100) NULL," &
                          " [K_NWRWaffeID] [varchar](21) NULL," &
                          " [K_WesentlichesWaffenteil] [varchar](50) NULL," &
                          " [K_HerstellerBezCode] [varchar](50) NULL," &
                          " [K_HerstellerbezeichnungText] [varchar](100) NULL," &
                          " [K_Modellbezeichnung] [varchar](100) NULL," &
                          " [K_Kaliber1Code] [varchar](50) NULL," &
                          " [K_Kaliber2Code] [varchar](50) NULL," &
                          " [K_Kaliber3Code] [varchar](50) NULL," &
                          " [K_Kaliber4Code] [varchar](50) NULL," &
                          " [K_waffentechnischeAusfuehrung] [varchar](50) NULL," &
                          " [K_waffenkategorie] [varchar](50) NULL," &
                          " [K_waffentypAnlage1] [varchar](50) NULL," &
                          " [K_waffentypFeingliederung] [varchar](50) NULL," &
                          " [K_artAbhandenkommen] [varchar](50) NULL," &
                          " [K_istUmgebauteWaffe] [bit] NULL," &
                          " [K_Erwerbsart] [varchar](50) NULL," &
                          " [K_Ueberlassungsart] [varchar](50) NULL," &
                          " [K_erwerberPersonID] [varchar](21) NULL," &
                          " [K_UeberlasserPersonID] [varchar](21) NULL," &
                          " [K_ErwerbserlaubnisID] [varchar](21) NULL," &
                          " [K_EinfuhrerlaubnisID] [varchar](21) NULL," &
                          " [K_Beduerfnisgrund] [varchar](50) NULL," &
                          " [K_NatuerlichePerson] [bit] NULL," &
                          " [K_Anschrifttyp] [varchar](20) NULL," &
                          " [K_strasse] [varchar](100) NULL," &
                          " [K_hausnummer] [varchar](20) NULL," &
                          " [K_postfach] [varchar](100) NULL," &
                          " [K_postleitzahl] [varchar](10) NULL," &
                          " [K_Ort] [varchar](100) NULL," &
                          " [K_Ortsteil] [varchar](100) NULL," &
                          " [K_StaatCode] [varchar](10) NULL," &
                          " [K_zusatz] [varchar](100) NULL," &
                          " CONSTRAINT [PK_SlIn] PRIMARY KEY CLUSTERED ([SlInID] ASC)" &
                          ") END; ")

                ' SlInWT rows are linked to their report only through K_MeldungID. There is no
                ' foreign key, so several SlIn rows for the same MeldungID share the same parts.
                FuehreAus("IF OBJECT_ID('SlInWT') IS NULL BEGIN " &
                          "CREATE TABLE [dbo].[SlInWT](" &
                          " [SlInTabID] [int] IDENTITY(1,1) NOT NULL," &
                          " [K_MeldungID] [int] NULL," &
                          " [K_laufendeNummer] [int] NULL," &
                          " [K_istEingebaut] [bit] NULL," &
                          " [K_NWRWaffenteilID] [varchar](21) NULL," &
                          " [K_seriennummer] [varchar](100) NULL," &
                          " [K_WesentlichesWaffenteil] [varchar](50) NULL," &
                          " [K_HerstellerBezCode] [varchar](50) NULL," &
                          " [K_HerstellerbezeichnungText] [varchar](100) NULL," &
                          " [K_Modellbezeichnung] [varchar](100) NULL," &
                          " [K_Kaliber1Code] [varchar](50) NULL," &
                          " [K_Kaliber2Code] [varchar](50) NULL," &
                          " [K_Kaliber3Code] [varchar](50) NULL," &
                          " [K_Kaliber4Code] [varchar](50) NULL," &
                          " [K_waffentechnischeAusfuehrung] [varchar](50) NULL," &
                          " [K_waffenkategorie] [varchar](50) NULL," &
                          " [K_waffentypAnlage1] [varchar](50) NULL," &
                          " [K_waffentypFeingliederung] [varchar](50) NULL," &
                          " CONSTRAINT [PK_SlInWT] PRIMARY KEY CLUSTERED ([SlInTabID] ASC)" &
                          ") END; ")

                ' SlOut keeps every answer as its own row. Together with MeldungID,
                ' Aenderungsdatum decides which row is the latest answer for a report.
                FuehreAus("IF OBJECT_ID('SlOut') IS NULL BEGIN " &
                          "CREATE TABLE [dbo].[SlOut](" &
                          " [SlOutID] [int] IDENTITY(1,1) NOT NULL," &
                          " [MeldungID] [int] NULL," &
                          " [Meldungsart] [varchar](10) NULL," &
                          " [TransaktionsID] [varchar](50) NULL," &
                          " [NachrichtenID] [varchar](50) NULL," &
                          " [Statuscode] [int] NULL," &
                          " [Statustext] [varchar](500) NULL," &
                          " [Verarbeitungscode] [varchar](50) NULL," &
                          " [Verarbeitungstext] [varchar](500) NULL," &
                          " [NWRFehlercode] [varchar](50) NULL," &
                          " [NWRFehlertext] [varchar](4000) NULL," &
                          " [Ergebniscode] [varchar](50) NULL," &
                          " [Ergebnisdatum] [datetime] NULL," &
                          " [WeitereInformationen] [varchar](4000) NULL," &
                          " [WaffeID] [varchar](21) NULL," &
                          " [Waffenteil1ID] [varchar](21) NULL," &
                          " [Waffenteil2ID] [varchar](21) NULL," &
                          " [Waffenteil3ID] [varchar](21) NULL," &
                          " [Waffenteil4ID] [varchar](21) NULL," &
                          " [Waffenteil5ID] [varchar](21) NULL," &
                          " [Waffenteil1TeilCode] [varchar](50) NULL," &
                          " [Waffenteil2TeilCode] [varchar](50) NULL," &
                          " [Waffenteil3TeilCode] [varchar](50) NULL," &
                          " [Waffenteil4TeilCode] [varchar](50) NULL," &
                          " [Waffenteil5TeilCode] [varchar](50) NULL," &
                          " [IDUrspruenglicheErlaubnis] [varchar](21) NULL," &
                          " [Aenderungsdatum] [datetime] NULL," &
                          " [Bearbeitet] [int] NULL," &
                          " CONSTRAINT [PK_SlOut] PRIMARY KEY CLUSTERED ([SlOutID] ASC)" &
                          ") END; ")

                Return True
            Catch ex As Exception
                ' Unlike the reporting methods, which show a message box and return False, this
                ' method rethrows the error with the method name put in front of the message.
                Throw New Exception("ConnectorNWR.UpdateDatenbank: " & ex.Message, ex)
            End Try
        End Function

        ''' <summary>
        ''' Meldet eine Waffe (bei Meldungen aus dem Waffenteilebuch eine Hülle um das Hauptteil) mit
        ''' der Gegenseite. poWaffe ist bei einer Überlassungsabsicht Nothing. True, wenn das Register
        ''' die Meldung angenommen hat; eine Ablehnung wird angezeigt und steht im Meldecenter.
        ''' </summary>
        Public Function SetzeMeldungAb(ByVal pnMeldungsart As Integer, ByVal poWaffe As Waffe, ByVal poErwerber As Erwerber) As Boolean
            Try
                ' A report with a weapon takes its id from the weapon; otherwise the id comes from
                ' the other party. If both are Nothing, this line throws, and the catch turns that
                ' into a message and False.
                Dim nMeldungID As Integer = If(poWaffe IsNot Nothing, poWaffe.meldungID, poErwerber.meldungID)
                Dim oSlIn As Dictionary(Of String, Object) = SlInZeile(nMeldungID, pnMeldungsart, poWaffe)
                ' Without a weapon (an intent to transfer) there is no aktionsdatum. The planned
                ' date of the other party is used as the report date instead.
                If poWaffe Is Nothing Then oSlIn("K_Datum") = poErwerber.geplantesDatum
                ' This does nothing when poErwerber is Nothing, so a weapon reported without
                ' another party gets no party columns.
                ErgaenzeGegenseite(oSlIn, poErwerber)

                ' AlsJson turns Nothing into JSON null. A transfer intent is therefore sent with
                ' "waffe": null, and a report without another party with "erwerber": null.
                Dim oMeldung As New JObject From {{"waffe", AlsJson(poWaffe)}, {"erwerber", AlsJson(poErwerber)}}
                ' Melde gets the same parts list that SlInZeile has already looked at, so the
                ' SlInWT rows match the parts sent to the register.
                Return Melde(nMeldungID, pnMeldungsart, oSlIn, WaffenteileVon(poWaffe), oMeldung)
            Catch ex As Exception
                ' Only errors raised outside Melde's send step end up here, such as a failed
                ' database insert. A register rejection is shown by Melde itself.
                MessageBox.Show("Fehler in ConnectorNWR.SetzeMeldungAb(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End Try
        End Function

        ''' <summary>
        ''' Meldet einen Umbau. Meldungs-Id und Meldungsart stehen an orgWaffe; im Meldecenter steht
        ''' der Stand nach dem Umbau (umbauWaffe).
        ''' </summary>
        Public Function RufeUmbau(ByVal poUmbau As Umbau) As Boolean
            Try
                Dim oOrg As Waffe = poUmbau.orgWaffe
                ' The id and the kind come from the original weapon, but the SlIn row describes
                ' the weapon after the conversion. So the Meldecenter records the new state under
                ' the old report.
                Dim oSlIn As Dictionary(Of String, Object) = SlInZeile(oOrg.meldungID, oOrg.meldungsart, poUmbau.umbauWaffe)
                ' The whole Umbau object, both weapons included, is sent under the key umbau. The
                ' SlInWT rows come from the converted weapon's parts.
                Return Melde(oOrg.meldungID, oOrg.meldungsart, oSlIn, WaffenteileVon(poUmbau.umbauWaffe), New JObject From {{"umbau", AlsJson(poUmbau)}})
            Catch ex As Exception
                MessageBox.Show("Fehler in ConnectorNWR.RufeUmbau(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End Try
        End Function

        ''' <summary>
        ''' Meldet eine Datenkorrektur; wie RufeUmbau mit origWaffe und korrekturWaffe.
        ''' </summary>
        Public Function RufeDatenkorrektur(ByVal poKorrektur As Korrektur) As Boolean
            Try
                Dim oOrig As Waffe = poKorrektur.origWaffe
                ' This follows the same pattern as RufeUmbau. The corrected weapon supplies the
                ' stored data, while the original weapon supplies the id and kind under which the
                ' report is made.
                Dim oSlIn As Dictionary(Of String, Object) = SlInZeile(oOrig.meldungID, oOrig.meldungsart, poKorrektur.korrekturWaffe)
                Return Melde(oOrig.meldungID, oOrig.meldungsart, oSlIn, WaffenteileVon(poKorrektur.korrekturWaffe), New JObject From {{"korrektur", AlsJson(poKorrektur)}})
            Catch ex As Exception
                MessageBox.Show("Fehler in ConnectorNWR.RufeDatenkorrektur(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End Try
        End Function

        ''' <summary>
        ''' Wickelt die Meldung oldMeldungID zurück. Das Register kennt sie unter ihrer letzten
        ''' Transaktions-Id aus SlOut. Die neue Meldung verweist über K_RecursiveMeldungID auf die alte.
        ''' </summary>
        Public Function RufeRueckabwicklung(ByVal poTransaktion As Transaktion) As Boolean
            Try
                ' This row carries no weapon data. It records only the new id, kind 19, today's
                ' date and the id and kind of the report being reversed, which appear twice: as
                ' K_RecursiveMeldungID and in the Storno columns.
                Dim oSlIn As New Dictionary(Of String, Object) From {
                    {"Erstellungszeitpunkt", Now},
                    {"K_MeldungID", poTransaktion.meldungID},
                    {"K_Meldungsart", CStr(MELDUNGSART_RUECKABWICKLUNG)},
                    {"K_Datum", Today},
                    {"K_RecursiveMeldungID", poTransaktion.oldMeldungID},
                    {"Storno_MeldungID", poTransaktion.oldMeldungID},
                    {"Storno_Meldungsart", poTransaktion.oldMeldungsart}}

                Dim oTransaktion As JObject = AlsJson(poTransaktion)
                ' If the old report never received a transaction id, this adds an empty string
                ' rather than leaving the field out. The reversal is sent anyway, and the
                ' register's answer decides its fate.
                oTransaktion("oldTransaktionsID") = LetzteTransaktionsID(poTransaktion.oldMeldungID)
                ' Passing Nothing for the parts means no SlInWT rows are written for a reversal.
                Return Melde(poTransaktion.meldungID, MELDUNGSART_RUECKABWICKLUNG, oSlIn, Nothing, New JObject From {{"transaktion", oTransaktion}})
            Catch ex As Exception
                MessageBox.Show("Fehler in ConnectorNWR.RufeRueckabwicklung(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End Try
        End Function

        ''' <summary>
        ''' Fragt für jede offene Meldung (letzte Antwort mit Statuscode 0 bis 3) den Stand beim Register
        ''' ab. Hat er sich geändert, kommt die Antwort als neue Zeile nach SlOut.
        ''' </summary>
        Public Function PruefeAlleOffeneMeldungen() As Boolean
            Try
                ' The subquery limits the result to each report's latest answer. A report whose
                ' newest row has status 4 or 5 is not picked, even if older rows were open. If two
                ' rows share the latest Aenderungsdatum, both are checked.
                Dim oOffene As DataTable = LeseTabelle("SELECT MeldungID, Meldungsart, TransaktionsID, Statuscode, Verarbeitungscode, Aenderungsdatum FROM SlOut" &
                                                       " WHERE Statuscode BETWEEN 0 AND 3 AND ISNULL(TransaktionsID, '') <> ''" &
                                                       " AND Aenderungsdatum = (SELECT MAX(OutMax.Aenderungsdatum) FROM SlOut As OutMax WHERE OutMax.MeldungID = SlOut.MeldungID)")

                For Each oZeile As DataRow In oOffene.Rows
                    ' The transaction id is URI-escaped, so any characters in it stay within the
                    ' single path segment after meldungen/.
                    Dim oAntwort As JObject = Sende("GET", "meldungen/" & Uri.EscapeDataString(cBasics.sConvertToString(oZeile("TransaktionsID"))), Nothing)
                    ' A new row is written only when the status code or processing code has
                    ' changed. Example: stored 2 and empty, answer 4 and OK, so a new row is
                    ' written. In VB string comparison, Nothing and an empty string count as
                    ' equal.
                    If LiesZahl(oAntwort, "statuscode") <> cBasics.nConvertToInteger(oZeile("Statuscode")) OrElse
                       LiesText(oAntwort, "verarbeitungscode") <> cBasics.sConvertToString(oZeile("Verarbeitungscode")) Then
                        ' Handing over the stored Aenderungsdatum makes sure the new row sorts
                        ' after it, so it becomes the latest answer that the next run compares
                        ' against.
                        SchreibeAntwort(cBasics.nConvertToInteger(oZeile("MeldungID")), cBasics.nConvertToInteger(oZeile("Meldungsart")), oAntwort, CDate(oZeile("Aenderungsdatum")))
                    End If
                Next

                Return True
            Catch ex As Exception
                MessageBox.Show("Fehler in ConnectorNWR.PruefeAlleOffeneMeldungen(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End Try
        End Function

#End Region

#Region " Meldung senden "

        ''' <summary>
        ''' Hält die Meldung im Meldecenter fest, sendet sie und schreibt die Antwort nach SlOut. Ohne
        ''' Antwort des Registers gilt die Meldung als nicht übermittelt.
        ''' </summary>
        Private Function Melde(ByVal pnMeldungID As Integer, ByVal pnMeldungsart As Integer, ByVal poSlIn As Dictionary(Of String, Object), ByVal plstWaffenteile As List(Of Waffenteil), ByVal poMeldung As JObject) As Boolean
            ' The report is stored before anything is sent. A failed transmission therefore still
            ' leaves an SlIn row, plus the SlOut row with status 5 written below.
            FuegeEin("SlIn", poSlIn)
            If plstWaffenteile IsNot Nothing Then
                For Each oTeil As Waffenteil In plstWaffenteile
                    ' Every part is stored under the report id, together with its running number,
                    ' whether it is built in, its register id and its essential-part code.
                    ' ErgaenzeDaten then adds the shared description columns.
                    Dim oSlInWT As New Dictionary(Of String, Object) From {
                        {"K_MeldungID", pnMeldungID},
                        {"K_laufendeNummer", oTeil.laufendeNr},
                        {"K_istEingebaut", oTeil.istEingebaut},
                        {"K_NWRWaffenteilID", oTeil.waffeteilNWR_ID},
                        {"K_WesentlichesWaffenteil", oTeil.wesentlichesWT}}
                    ErgaenzeDaten(oSlInWT, oTeil)
                    FuegeEin("SlInWT", oSlInWT)
                Next
            End If

            ' These three keys are set on the JSON object after serialization, so they overwrite
            ' any properties of the same name that came from the serialized objects.
            poMeldung("meldungID") = pnMeldungID
            poMeldung("meldungsart") = pnMeldungsart
            poMeldung("melder") = New JObject From {{"anwenderkennung", _sAnwenderkennung}, {"personenID", _sPersonenID}, {"erlaubnisID", _sErlaubnisID}}

            Dim oAntwort As JObject
            Try
                ' Any exception here is replaced by a synthetic answer with status 5 and the
                ' exception text as fehlertext. This covers an invalid platform, a network
                ' failure, a timeout or a body that is not JSON. As a result, an SlOut row is
                ' always written.
                oAntwort = Sende("POST", "meldungen", poMeldung.ToString(Formatting.None))
            Catch ex As Exception
                oAntwort = New JObject From {{"statuscode", STATUS_NICHT_ANGENOMMEN}, {"statustext", "Meldung nicht übermittelt"}, {"fehlertext", ex.Message}}
            End Try
            ' Passing Nothing gives the Date default value, which is earlier than Now, so the
            ' current time is kept as Aenderungsdatum.
            SchreibeAntwort(pnMeldungID, pnMeldungsart, oAntwort, Nothing)

            Dim nStatus As Integer = LiesZahl(oAntwort, "statuscode")
            ' Codes 0 to 3 (still open) and 4 (processed) all count as success here. Only codes
            ' outside 0 to 4, including the status 5 substitute, lead to the message below.
            If nStatus >= 0 AndAlso nStatus <= 4 Then Return True

            ' The error code is added in parentheses only when the answer has one. A network
            ' failure therefore shows just the exception text.
            MessageBox.Show("Die Meldung " & pnMeldungID & " wurde vom NWR nicht angenommen:" & vbNewLine &
                            LiesText(oAntwort, "fehlertext") & If(LiesText(oAntwort, "fehlercode") <> String.Empty, " (Fehler " & LiesText(oAntwort, "fehlercode") & ")", String.Empty),
                            "NWR-Meldung", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Function

        ''' <summary>
        ''' Schreibt eine Antwort des Registers als neue Zeile nach SlOut. Ihr Aenderungsdatum liegt
        ''' nach pdtLetzteAenderung, damit sie für die Meldung als letzte Antwort gilt.
        ''' </summary>
        Private Sub SchreibeAntwort(ByVal pnMeldungID As Integer, ByVal pnMeldungsart As Integer, ByVal poAntwort As JObject, ByVal pdtLetzteAenderung As Date)
            Dim dtAenderung As Date = Now
            ' The 10 ms step keeps the new row strictly later than the previous one, even after
            ' SQL datetime rounds to about 3 ms. Example: previous 12:00:00.000 and a clock
            ' reading 11:59:59.995 give 12:00:00.010.
            If dtAenderung <= pdtLetzteAenderung Then dtAenderung = pdtLetzteAenderung.AddMilliseconds(10)

            ' Missing fields come back from LiesText and LiesDatum as Nothing and are stored as
            ' NULL. The exception is statuscode, which becomes 5 when it is missing. Bearbeitet
            ' always starts at 0.
            Dim oSlOut As New Dictionary(Of String, Object) From {
                {"MeldungID", pnMeldungID},
                {"Meldungsart", CStr(pnMeldungsart)},
                {"TransaktionsID", LiesText(poAntwort, "transaktionsID")},
                {"NachrichtenID", LiesText(poAntwort, "nachrichtenID")},
                {"Statuscode", LiesZahl(poAntwort, "statuscode")},
                {"Statustext", LiesText(poAntwort, "statustext")},
                {"Verarbeitungscode", LiesText(poAntwort, "verarbeitungscode")},
                {"Verarbeitungstext", LiesText(poAntwort, "verarbeitungstext")},
                {"NWRFehlercode", LiesText(poAntwort, "fehlercode")},
                {"NWRFehlertext", LiesText(poAntwort, "fehlertext")},
                {"Ergebniscode", LiesText(poAntwort, "ergebniscode")},
                {"Ergebnisdatum", LiesDatum(poAntwort, "ergebnisdatum")},
                {"WeitereInformationen", LiesText(poAntwort, "weitereInformationen")},
                {"WaffeID", LiesText(poAntwort, "waffeID")},
                {"IDUrspruenglicheErlaubnis", LiesText(poAntwort, "idUrspruenglicheErlaubnis")},
                {"Aenderungsdatum", dtAenderung},
                {"Bearbeitet", 0}}

            ' A missing or non-array waffenteile field gives Nothing here, and then all five id
            ' and code columns are set to NULL.
            Dim oTeile As JArray = TryCast(poAntwort("waffenteile"), JArray)
            ' The first five parts of the answer are mapped in order to the numbered columns.
            ' Example: two parts fill columns 1 and 2 and set 3 to 5 to NULL. A sixth part or any
            ' later one is not stored.
            For i As Integer = 1 To ANZAHL_WAFFENTEILE
                Dim oTeil As JToken = If(oTeile IsNot Nothing AndAlso oTeile.Count >= i, oTeile(i - 1), Nothing)
                oSlOut("Waffenteil" & i & "ID") = LiesText(oTeil, "id")
                oSlOut("Waffenteil" & i & "TeilCode") = LiesText(oTeil, "teilCode")
            Next

            FuegeEin("SlOut", oSlOut)
        End Sub

        ''' <summary>
        ''' Sendet eine Anfrage an die Plattform und gibt die JSON-Antwort zurück, auch wenn das
        ''' Register sie mit einem Fehlerstatus schickt. Ohne lesbare Antwort wird eine Ausnahme
        ''' geworfen.
        ''' </summary>
        Private Function Sende(ByVal psMethode As String, ByVal psPfad As String, ByVal psInhalt As String) As JObject
            ' An empty or relative platform fails this check. The exception message includes the
            ' configured value.
            If Not Uri.IsWellFormedUriString(_sPlattform, UriKind.Absolute) Then
                Throw New Exception("Die NWR-Plattform in den Grundlagen ist keine gültige Adresse: '" & _sPlattform & "'")
            End If

            ' Trimming any trailing slash and adding exactly one keeps the platform's last path
            ' segment when the relative path is resolved. Without the slash, a platform ending in
            ' api would have api replaced by meldungen instead of extended.
            Dim oAnfrage As HttpWebRequest = CType(WebRequest.Create(New Uri(New Uri(_sPlattform.TrimEnd("/"c) & "/"), psPfad)), HttpWebRequest)
            oAnfrage.Method = psMethode
            ' The timeout is 30000 ms, which is 30 seconds. When it is exceeded, GetResponse
            ' throws a WebException without a response, and that exception passes through to the
            ' caller.
            oAnfrage.Timeout = 30000
            ' This is standard Basic authentication: Base64 of the UTF-8 text made of the user
            ' identification, a colon and the key, sent with every request, including the status
            ' queries.
            oAnfrage.Headers(HttpRequestHeader.Authorization) = "Basic " & Convert.ToBase64String(Encoding.UTF8.GetBytes(_sAnwenderkennung & ":" & _sSchluessel))
            ' Only the POST of Melde has a body. The GET of PruefeAlleOffeneMeldungen passes
            ' Nothing and so sends no content headers.
            If psInhalt IsNot Nothing Then
                Dim bInhalt() As Byte = Encoding.UTF8.GetBytes(psInhalt)
                oAnfrage.ContentType = "application/json; charset=utf-8"
                oAnfrage.ContentLength = bInhalt.Length
                Using oStrom As Stream = oAnfrage.GetRequestStream()
                    oStrom.Write(bInhalt, 0, bInhalt.Length)
                End Using
            End If

            Dim oAntwort As HttpWebResponse
            Try
                oAntwort = CType(oAnfrage.GetResponse(), HttpWebResponse)
            Catch ex As WebException When ex.Response IsNot Nothing
                oAntwort = CType(ex.Response, HttpWebResponse)
            End Try
            Using oAntwort
                Using oLeser As New StreamReader(oAntwort.GetResponseStream(), Encoding.UTF8)
                    ' The whole body must be one JSON object. Anything else, such as an HTML error
                    ' page or an array, makes Parse throw, and the caller treats that as no
                    ' answer.
                    Return JObject.Parse(oLeser.ReadToEnd())
                End Using
            End Using
        End Function

#End Region

#Region " Meldecenter-Zeilen "

        ''' <summary>
        ''' Die SlIn-Zeile einer Meldung mit den Angaben der Waffe. Eine Meldung ohne Waffe (weder
        ''' Seriennummer noch NWR-Id) beschreibt ihr Hauptteil, das erste Waffenteil.
        ''' </summary>
        Private Function SlInZeile(ByVal pnMeldungID As Integer, ByVal pnMeldungsart As Integer, ByVal poWaffe As Waffe) As Dictionary(Of String, Object)
            ' Every row gets the creation time, the report id and the kind as text. Weapon columns
            ' are added only when a weapon is present, otherwise they stay NULL.
            Dim oSlIn As New Dictionary(Of String, Object) From {
                {"Erstellungszeitpunkt", Now},
                {"K_MeldungID", pnMeldungID},
                {"K_Meldungsart", CStr(pnMeldungsart)}}

            If poWaffe IsNot Nothing Then
                oSlIn("K_Datum") = poWaffe.aktionsdatum
                oSlIn("K_artAbhandenkommen") = poWaffe.artAbhandenkommen
                oSlIn("K_istUmgebauteWaffe") = poWaffe.istUmgebauteWaffe

                Dim lstTeile As List(Of Waffenteil) = WaffenteileVon(poWaffe)
                ' Only a weapon with neither a serial number nor a register id, and with at least
                ' one part, is described by its first part. A weapon lacking both but with no
                ' parts falls through and is described by its own empty data.
                If String.IsNullOrEmpty(poWaffe.serialNr) AndAlso String.IsNullOrEmpty(poWaffe.waffeNWR_ID) AndAlso lstTeile.Count > 0 Then
                    ' In this case the part's register id goes into the weapon id column, and its
                    ' essential-part code is recorded as well.
                    oSlIn("K_NWRWaffeID") = lstTeile(0).waffeteilNWR_ID
                    oSlIn("K_WesentlichesWaffenteil") = lstTeile(0).wesentlichesWT
                    ErgaenzeDaten(oSlIn, lstTeile(0))
                Else
                    oSlIn("K_NWRWaffeID") = poWaffe.waffeNWR_ID
                    ErgaenzeDaten(oSlIn, poWaffe)
                End If
            End If

            Return oSlIn
        End Function

        ''' <summary>
        ''' This writes the same twelve description columns for a weapon or a part, so the column
        ''' keys must exist in both SlIn and SlInWT. Any value that is Nothing becomes NULL in
        ''' SetzeParameter.
        ''' </summary>
        Private Shared Sub ErgaenzeDaten(ByVal poZeile As Dictionary(Of String, Object), ByVal poDaten As WaffeBasis)
            poZeile("K_Seriennummer") = poDaten.serialNr
            poZeile("K_HerstellerBezCode") = poDaten.herstellerBezCode
            poZeile("K_HerstellerbezeichnungText") = poDaten.herstellerBezText
            poZeile("K_Modellbezeichnung") = poDaten.modelBez
            poZeile("K_Kaliber1Code") = poDaten.kaliber1Code
            poZeile("K_Kaliber2Code") = poDaten.kaliber2Code
            poZeile("K_Kaliber3Code") = poDaten.kaliber3Code
            poZeile("K_Kaliber4Code") = poDaten.kaliber4Code
            poZeile("K_waffentechnischeAusfuehrung") = poDaten.technischeAusfuehrung
            poZeile("K_waffenkategorie") = poDaten.kategorie
            poZeile("K_waffentypAnlage1") = poDaten.anlage1
            poZeile("K_waffentypFeingliederung") = poDaten.feingliederung
        End Sub

        ''' <summary>
        ''' Die Gegenseite: Arten, Ids und, wenn sie ohne Id-Paar gemeldet wird, ihre Anschrift.
        ''' </summary>
        Private Shared Sub ErgaenzeGegenseite(ByVal poZeile As Dictionary(Of String, Object), ByVal poErwerber As Erwerber)
            ' With no other party, the row keeps NULL in every party column.
            If poErwerber Is Nothing Then Return

            poZeile("K_Erwerbsart") = poErwerber.erwerbersartCode
            poZeile("K_Ueberlassungsart") = poErwerber.ueberlassungsartCode
            poZeile("K_erwerberPersonID") = poErwerber.erwerberPersonID
            poZeile("K_UeberlasserPersonID") = poErwerber.ueberlasserPersonID
            poZeile("K_ErwerbserlaubnisID") = poErwerber.erwerbsErlaubnisID
            poZeile("K_EinfuhrerlaubnisID") = poErwerber.einfuhrerlaubnisID

            ' Contact and address columns are filled only when a contact is given. A party named
            ' only by its id pair leaves them NULL.
            If poErwerber.kontakt IsNot Nothing Then
                poZeile("K_NatuerlichePerson") = poErwerber.kontakt.natuerlichePerson
                Dim oAnschrift As Anschrift = poErwerber.kontakt.anschrift
                If oAnschrift IsNot Nothing Then
                    ' The address type is decided only by whether postfach has text. Example: an
                    ' empty postfach gives Hausanschrift even when strasse is empty too.
                    poZeile("K_Anschrifttyp") = If(String.IsNullOrEmpty(oAnschrift.postfach), "Hausanschrift", "Postfach")
                    poZeile("K_strasse") = oAnschrift.strasse
                    poZeile("K_hausnummer") = oAnschrift.hausnummer
                    poZeile("K_postfach") = oAnschrift.postfach
                    poZeile("K_postleitzahl") = oAnschrift.plz
                    poZeile("K_Ort") = oAnschrift.ort
                    poZeile("K_StaatCode") = oAnschrift.staat
                End If
            End If
        End Sub

        Private Shared Function WaffenteileVon(ByVal poWaffe As Waffe) As List(Of Waffenteil)
            ' Returning an empty list instead of Nothing lets SlInZeile read Count and Melde loop
            ' without null checks.
            If poWaffe Is Nothing OrElse poWaffe.waffenteilen Is Nothing Then Return New List(Of Waffenteil)
            ' The weapon's own list is returned, not a copy.
            Return poWaffe.waffenteilen
        End Function

        ''' <summary>
        ''' Die Transaktions-Id, unter der das Register die Meldung zuletzt bestätigt hat; leer, wenn
        ''' sie nie angenommen wurde.
        ''' </summary>
        Private Function LetzteTransaktionsID(ByVal pnMeldungID As Integer) As String
            ' The newest row with a non-empty transaction id wins, even if a later row has none,
            ' for example one written after a failed transmission.
            Dim oTabelle As DataTable = LeseTabelle("SELECT TransaktionsID FROM SlOut WHERE MeldungID = @MeldungID AND ISNULL(TransaktionsID, '') <> '' ORDER BY Aenderungsdatum DESC",
                                                    New Dictionary(Of String, Object) From {{"MeldungID", pnMeldungID}})
            ' An empty string, not Nothing, is returned when no answer ever carried an id.
            ' RufeRueckabwicklung sends it as it is.
            If oTabelle.Rows.Count = 0 Then Return String.Empty
            Return cBasics.sConvertToString(oTabelle.Rows(0)("TransaktionsID"))
        End Function

#End Region

#Region " Hilfsfunktionen "

        Private Shared Function AlsJson(ByVal poObjekt As Object) As JToken
            ' Nothing becomes an explicit JSON null, so the key is still present in the report.
            If poObjekt Is Nothing Then Return JValue.CreateNull()
            ' Json.NET serializes the object's public properties under their own names. That is
            ' why the Objects classes use the register's lower-case field names.
            Return JObject.FromObject(poObjekt)
        End Function

        Private Shared Function LiesText(ByVal poToken As JToken, ByVal psName As String) As String
            ' A missing token, or any token that is not an object (such as an array element that
            ' is a plain value), counts as having no field. This lets SchreibeAntwort pass Nothing
            ' for absent parts.
            If poToken Is Nothing OrElse poToken.Type <> JTokenType.Object Then Return Nothing
            Dim oWert As JToken = poToken(psName)
            If oWert Is Nothing OrElse oWert.Type = JTokenType.Null Then Return Nothing
            ' A JSON string gives its raw text and a number gives its digits. Example: statuscode
            ' 4 becomes "4" before LiesZahl converts it.
            Return oWert.ToString()
        End Function

        ''' <summary>
        ''' Ein fehlender Statuscode zählt als nicht angenommen.
        ''' </summary>
        Private Shared Function LiesZahl(ByVal poToken As JToken, ByVal psName As String) As Integer
            Dim sWert As String = LiesText(poToken, psName)
            ' A missing or null field gives 5 rather than 0, because 0 would count as an open and
            ' accepted report.
            If sWert Is Nothing Then Return STATUS_NICHT_ANGENOMMEN
            Return cBasics.nConvertToInteger(sWert)
        End Function

        Private Shared Function LiesDatum(ByVal poToken As JToken, ByVal psName As String) As Object
            Dim oWert As JToken = If(poToken IsNot Nothing AndAlso poToken.Type = JTokenType.Object, poToken(psName), Nothing)
            If oWert Is Nothing OrElse oWert.Type = JTokenType.Null Then Return Nothing
            ' A date field that cannot be read as a Date makes Json.NET throw here, which happens
            ' before the SlOut row is written.
            Return oWert.ToObject(Of Date)()
        End Function

        Private Sub FuegeEin(ByVal psTabelle As String, ByVal poSpalten As Dictionary(Of String, Object))
            ' The dictionary keys serve as both column names and parameter names. Example: keys
            ' MeldungID and Statuscode give INSERT INTO SlOut (MeldungID, Statuscode) VALUES
            ' (@MeldungID, @Statuscode). At least one key is needed for valid SQL.
            FuehreAus("INSERT INTO " & psTabelle & " (" & String.Join(", ", poSpalten.Keys) & ") VALUES (@" & String.Join(", @", poSpalten.Keys) & ")", poSpalten)
        End Sub

        Private Function FuehreAus(ByVal psSql As String, Optional ByVal poParameter As Dictionary(Of String, Object) = Nothing) As Integer
            ' Each call runs in its own connection without a shared transaction. The SlIn row and
            ' the SlInWT rows of one report are therefore committed separately.
            Using oVerbindung As New SqlConnection(_sConnectionString)
                oVerbindung.Open()
                Using oBefehl As New SqlCommand(psSql, oVerbindung)
                    SetzeParameter(oBefehl, poParameter)
                    Return oBefehl.ExecuteNonQuery()
                End Using
            End Using
        End Function

        Private Function LeseTabelle(ByVal psSql As String, Optional ByVal poParameter As Dictionary(Of String, Object) = Nothing) As DataTable
            Using oVerbindung As New SqlConnection(_sConnectionString)
                ' The connection is not opened explicitly, because SqlDataAdapter.Fill opens and
                ' closes a closed connection itself.
                Using oBefehl As New SqlCommand(psSql, oVerbindung)
                    SetzeParameter(oBefehl, poParameter)
                    Dim oTabelle As New DataTable
                    Using oAdapter As New SqlDataAdapter(oBefehl)
                        oAdapter.Fill(oTabelle)
                    End Using
                    Return oTabelle
                End Using
            End Using
        End Function

        ''' <summary>
        ''' Nothing und nicht gesetzte Daten (vor dem kleinsten SQL-Datum) gehen als NULL.
        ''' </summary>
        Private Shared Sub SetzeParameter(ByVal poBefehl As SqlCommand, ByVal poParameter As Dictionary(Of String, Object))
            If poParameter Is Nothing Then Return
            For Each oParameter As KeyValuePair(Of String, Object) In poParameter
                Dim oWert As Object = oParameter.Value
                ' A Date earlier than SqlDateTime.MinValue, 1 January 1753, is sent as NULL. The
                ' most common case is an unset Date property holding its default value, which
                ' would otherwise make the insert fail.
                If oWert Is Nothing OrElse (TypeOf oWert Is Date AndAlso CDate(oWert) < SqlDateTime.MinValue.Value) Then oWert = DBNull.Value
                ' AddWithValue derives each SQL type from the value's .NET type. DBNull values are
                ' sent without a concrete type.
                poBefehl.Parameters.AddWithValue("@" & oParameter.Key, oWert)
            Next
        End Sub

#End Region

    End Class

End Namespace
