Option Strict Off
Option Explicit On

Partial Public Class dsShotlLineWaffenteilebuch
    Inherits Global.System.Data.DataSet
    
    Partial Public Class EVBEVIOWaHaWTBuchDataTable
        Inherits Global.System.Data.TypedTableBase(Of EVBEVIOWaHaWTBuchRow)
        
        Private columnId As Global.System.Data.DataColumn
        
        Private columnWaBuch As Global.System.Data.DataColumn
        
        Private columnLfdNr As Global.System.Data.DataColumn
        
        Private columnBezeichnung As Global.System.Data.DataColumn
        
        Private columnSeriennummer As Global.System.Data.DataColumn
        
        Private columnBemerkung As Global.System.Data.DataColumn
        
        Private columnNWRWaffenteilID As Global.System.Data.DataColumn
        
        Private columnNWRWesentlichesWaffenteilCode As Global.System.Data.DataColumn
        
        Private columnNWRWesentlichesWaffenteil As Global.System.Data.DataColumn
        
        Private columnNWRWesentlichesWaffenteilVersion As Global.System.Data.DataColumn
        
        Private columnNWRHerstellerbezeichnungCode As Global.System.Data.DataColumn
        
        Private columnNWRHerstellerbezeichnung As Global.System.Data.DataColumn
        
        Private columnNWRHerstellerbezeichnungVersion As Global.System.Data.DataColumn
        
        Private columnNWRHerstellerbezeichnungText As Global.System.Data.DataColumn
        
        Private columnNWRModellbezeichnung As Global.System.Data.DataColumn
        
        Private columnNWRKaliber1Code As Global.System.Data.DataColumn
        
        Private columnNWRKaliber1 As Global.System.Data.DataColumn
        
        Private columnNWRKaliber1Version As Global.System.Data.DataColumn
        
        Private columnNWRKaliber2Code As Global.System.Data.DataColumn
        
        Private columnNWRKaliber2 As Global.System.Data.DataColumn
        
        Private columnNWRKaliber2Version As Global.System.Data.DataColumn
        
        Private columnNWRKaliber3Code As Global.System.Data.DataColumn
        
        Private columnNWRKaliber3 As Global.System.Data.DataColumn
        
        Private columnNWRKaliber3Version As Global.System.Data.DataColumn
        
        Private columnNWRKaliber4Code As Global.System.Data.DataColumn
        
        Private columnNWRKaliber4 As Global.System.Data.DataColumn
        
        Private columnNWRKaliber4Version As Global.System.Data.DataColumn
        
        Private columnNWRwaffentechnischeAusfuehrungCode As Global.System.Data.DataColumn
        
        Private columnNWRwaffentechnischeAusfuehrung As Global.System.Data.DataColumn
        
        Private columnNWRwaffentechnischeAusfuehrungVersion As Global.System.Data.DataColumn
        
        Private columnNWRwaffentypFeingliederungCode As Global.System.Data.DataColumn
        
        Private columnNWRwaffentypFeingliederung As Global.System.Data.DataColumn
        
        Private columnNWRwaffentypFeingliederungVersion As Global.System.Data.DataColumn
        
        Private columnNWRwaffentypAnlage1Code As Global.System.Data.DataColumn
        
        Private columnNWRwaffentypAnlage1 As Global.System.Data.DataColumn
        
        Private columnNWRwaffentypAnlage1Version As Global.System.Data.DataColumn
        
        Private columnNWRwaffentypkategorieCode As Global.System.Data.DataColumn
        
        Private columnNWRwaffentypkategorie As Global.System.Data.DataColumn
        
        Private columnNWRwaffentypkategorieVersion As Global.System.Data.DataColumn
        
        Private columnEingangsdatum As Global.System.Data.DataColumn
        
        Private columnEingangsbemerkung As Global.System.Data.DataColumn
        
        Private columnAusgangsdatum As Global.System.Data.DataColumn
        
        Private columnAusgangsbemerkung As Global.System.Data.DataColumn
        
        Private columnUeberlasser_Anrede As Global.System.Data.DataColumn
        
        Private columnUeberlasser_Firma As Global.System.Data.DataColumn
        
        Private columnUeberlasser_Nachname As Global.System.Data.DataColumn
        
        Private columnUeberlasser_Vorname As Global.System.Data.DataColumn
        
        Private columnUeberlasser_Geburtsdatum As Global.System.Data.DataColumn
        
        Private columnUeberlasser_Geburtsort As Global.System.Data.DataColumn
        
        Private columnUeberlasser_Strasse As Global.System.Data.DataColumn
        
        Private columnUeberlasser_Postfach As Global.System.Data.DataColumn
        
        Private columnUeberlasser_PLZ As Global.System.Data.DataColumn
        
        Private columnUeberlasser_Ort As Global.System.Data.DataColumn
        
        Private columnUeberlasser_Land As Global.System.Data.DataColumn
        
        Private columnUeberlasser_NWRStaatCode As Global.System.Data.DataColumn
        
        Private columnUeberlasser_NWRStaat As Global.System.Data.DataColumn
        
        Private columnUeberlasser_NWRStaatCodeVersion As Global.System.Data.DataColumn
        
        Private columnUeberlasser_EWB As Global.System.Data.DataColumn
        
        Private columnUeberlasser_EWB_Nummer As Global.System.Data.DataColumn
        
        Private columnUeberlasser_EWB_GueltigVon As Global.System.Data.DataColumn
        
        Private columnUeberlasser_EWB_GueltigBis As Global.System.Data.DataColumn
        
        Private columnUeberlasser_EWB_Ausstellungsbehoerde As Global.System.Data.DataColumn
        
        Private columnUeberlasser_EWB_Ausstellungsdatum As Global.System.Data.DataColumn
        
        Private columnUeberlasser_EWB_LfdNr As Global.System.Data.DataColumn
        
        Private columnUeberlasser_NWRPersonID As Global.System.Data.DataColumn
        
        Private columnUeberlasser_NWRErlaubnisID As Global.System.Data.DataColumn
        
        Private columnUeberlasser_NWRInBesitz As Global.System.Data.DataColumn
        
        Private columnErwerber_Anrede As Global.System.Data.DataColumn
        
        Private columnErwerber_Firma As Global.System.Data.DataColumn
        
        Private columnErwerber_Nachname As Global.System.Data.DataColumn
        
        Private columnErwerber_Vorname As Global.System.Data.DataColumn
        
        Private columnErwerber_Geburtsdatum As Global.System.Data.DataColumn
        
        Private columnErwerber_Geburtsort As Global.System.Data.DataColumn
        
        Private columnErwerber_Strasse As Global.System.Data.DataColumn
        
        Private columnErwerber_Postfach As Global.System.Data.DataColumn
        
        Private columnErwerber_PLZ As Global.System.Data.DataColumn
        
        Private columnErwerber_Ort As Global.System.Data.DataColumn
        
        Private columnErwerber_Land As Global.System.Data.DataColumn
        
        Private columnErwerber_NWRStaatCode As Global.System.Data.DataColumn
        
        Private columnErwerber_NWRStaat As Global.System.Data.DataColumn
        
        Private columnErwerber_NWRStaatCodeVersion As Global.System.Data.DataColumn
        
        Private columnErwerber_EWB As Global.System.Data.DataColumn
        
        Private columnErwerber_EWB_Nummer As Global.System.Data.DataColumn
        
        Private columnErwerber_EWB_GueltigVon As Global.System.Data.DataColumn
        
        Private columnErwerber_EWB_GueltigBis As Global.System.Data.DataColumn
        
        Private columnErwerber_EWB_Ausstellungsbehoerde As Global.System.Data.DataColumn
        
        Private columnErwerber_EWB_Ausstellungsdatum As Global.System.Data.DataColumn
        
        Private columnErwerber_EWB_LfdNr As Global.System.Data.DataColumn
        
        Private columnErwerber_NWRPersonID As Global.System.Data.DataColumn
        
        Private columnErwerber_NWRErlaubnisID As Global.System.Data.DataColumn
        
        Private columnErstelltAm As Global.System.Data.DataColumn
        
        Private columnGeaendertAm As Global.System.Data.DataColumn
        
        Private columnProtokoll As Global.System.Data.DataColumn
        
        Private columnNWRLetzteMeldungID As Global.System.Data.DataColumn
        
        Private columnNWRImportJahr As Global.System.Data.DataColumn
        
        Private columnNWRHerstellungsJahr As Global.System.Data.DataColumn
        
        Private columnWTBuch As Global.System.Data.DataColumn
        
        Private columnMeldebehoerde As Global.System.Data.DataColumn
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event EVBEVIOWaHaWTBuchRowDeleted As EVBEVIOWaHaWTBuchRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Sub AddEVBEVIOWaHaWTBuchRow(ByVal row As EVBEVIOWaHaWTBuchRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Function AddEVBEVIOWaHaWTBuchRow( _
                    ByVal Id As Integer,  _
                    ByVal WaBuch As String,  _
                    ByVal LfdNr As Integer,  _
                    ByVal Bezeichnung As String,  _
                    ByVal Seriennummer As String,  _
                    ByVal Bemerkung As String,  _
                    ByVal NWRWaffenteilID As String,  _
                    ByVal NWRWesentlichesWaffenteilCode As String,  _
                    ByVal NWRWesentlichesWaffenteil As String,  _
                    ByVal NWRWesentlichesWaffenteilVersion As String,  _
                    ByVal NWRHerstellerbezeichnungCode As String,  _
                    ByVal NWRHerstellerbezeichnung As String,  _
                    ByVal NWRHerstellerbezeichnungVersion As String,  _
                    ByVal NWRHerstellerbezeichnungText As String,  _
                    ByVal NWRModellbezeichnung As String,  _
                    ByVal NWRKaliber1Code As String,  _
                    ByVal NWRKaliber1 As String,  _
                    ByVal NWRKaliber1Version As String,  _
                    ByVal NWRKaliber2Code As String,  _
                    ByVal NWRKaliber2 As String,  _
                    ByVal NWRKaliber2Version As String,  _
                    ByVal NWRKaliber3Code As String,  _
                    ByVal NWRKaliber3 As String,  _
                    ByVal NWRKaliber3Version As String,  _
                    ByVal NWRKaliber4Code As String,  _
                    ByVal NWRKaliber4 As String,  _
                    ByVal NWRKaliber4Version As String,  _
                    ByVal NWRwaffentechnischeAusfuehrungCode As String,  _
                    ByVal NWRwaffentechnischeAusfuehrung As String,  _
                    ByVal NWRwaffentechnischeAusfuehrungVersion As String,  _
                    ByVal NWRwaffentypFeingliederungCode As String,  _
                    ByVal NWRwaffentypFeingliederung As String,  _
                    ByVal NWRwaffentypFeingliederungVersion As String,  _
                    ByVal NWRwaffentypAnlage1Code As String,  _
                    ByVal NWRwaffentypAnlage1 As String,  _
                    ByVal NWRwaffentypAnlage1Version As String,  _
                    ByVal NWRwaffentypkategorieCode As String,  _
                    ByVal NWRwaffentypkategorie As String,  _
                    ByVal NWRwaffentypkategorieVersion As String,  _
                    ByVal Eingangsdatum As Date,  _
                    ByVal Eingangsbemerkung As String,  _
                    ByVal Ausgangsdatum As Date,  _
                    ByVal Ausgangsbemerkung As String,  _
                    ByVal Ueberlasser_Anrede As String,  _
                    ByVal Ueberlasser_Firma As String,  _
                    ByVal Ueberlasser_Nachname As String,  _
                    ByVal Ueberlasser_Vorname As String,  _
                    ByVal Ueberlasser_Geburtsdatum As Date,  _
                    ByVal Ueberlasser_Geburtsort As String,  _
                    ByVal Ueberlasser_Strasse As String,  _
                    ByVal Ueberlasser_Postfach As String,  _
                    ByVal Ueberlasser_PLZ As String,  _
                    ByVal Ueberlasser_Ort As String,  _
                    ByVal Ueberlasser_Land As String,  _
                    ByVal Ueberlasser_NWRStaatCode As String,  _
                    ByVal Ueberlasser_NWRStaat As String,  _
                    ByVal Ueberlasser_NWRStaatCodeVersion As String,  _
                    ByVal Ueberlasser_EWB As String,  _
                    ByVal Ueberlasser_EWB_Nummer As String,  _
                    ByVal Ueberlasser_EWB_GueltigVon As Date,  _
                    ByVal Ueberlasser_EWB_GueltigBis As Date,  _
                    ByVal Ueberlasser_EWB_Ausstellungsbehoerde As String,  _
                    ByVal Ueberlasser_EWB_Ausstellungsdatum As Date,  _
                    ByVal Ueberlasser_EWB_LfdNr As String,  _
                    ByVal Ueberlasser_NWRPersonID As String,  _
                    ByVal Ueberlasser_NWRErlaubnisID As String,  _
                    ByVal Ueberlasser_NWRInBesitz As Boolean,  _
                    ByVal Erwerber_Anrede As String,  _
                    ByVal Erwerber_Firma As String,  _
                    ByVal Erwerber_Nachname As String,  _
                    ByVal Erwerber_Vorname As String,  _
                    ByVal Erwerber_Geburtsdatum As Date,  _
                    ByVal Erwerber_Geburtsort As String,  _
                    ByVal Erwerber_Strasse As String,  _
                    ByVal Erwerber_Postfach As String,  _
                    ByVal Erwerber_PLZ As String,  _
                    ByVal Erwerber_Ort As String,  _
                    ByVal Erwerber_Land As String,  _
                    ByVal Erwerber_NWRStaatCode As String,  _
                    ByVal Erwerber_NWRStaat As String,  _
                    ByVal Erwerber_NWRStaatCodeVersion As String,  _
                    ByVal Erwerber_EWB As String,  _
                    ByVal Erwerber_EWB_Nummer As String,  _
                    ByVal Erwerber_EWB_GueltigVon As Date,  _
                    ByVal Erwerber_EWB_GueltigBis As Date,  _
                    ByVal Erwerber_EWB_Ausstellungsbehoerde As String,  _
                    ByVal Erwerber_EWB_Ausstellungsdatum As Date,  _
                    ByVal Erwerber_EWB_LfdNr As String,  _
                    ByVal Erwerber_NWRPersonID As String,  _
                    ByVal Erwerber_NWRErlaubnisID As String,  _
                    ByVal ErstelltAm As Date,  _
                    ByVal GeaendertAm As Date,  _
                    ByVal Protokoll As String,  _
                    ByVal NWRLetzteMeldungID As Integer,  _
                    ByVal NWRImportJahr As Integer,  _
                    ByVal NWRHerstellungsJahr As Integer,  _
                    ByVal WTBuch As String,  _
                    ByVal Meldebehoerde As String) As EVBEVIOWaHaWTBuchRow
            Dim rowEVBEVIOWaHaWTBuchRow As EVBEVIOWaHaWTBuchRow = CType(Me.NewRow,EVBEVIOWaHaWTBuchRow)
            Dim columnValuesArray() As Object = New Object() {Id, WaBuch, LfdNr, Bezeichnung, Seriennummer, Bemerkung, NWRWaffenteilID, NWRWesentlichesWaffenteilCode, NWRWesentlichesWaffenteil, NWRWesentlichesWaffenteilVersion, NWRHerstellerbezeichnungCode, NWRHerstellerbezeichnung, NWRHerstellerbezeichnungVersion, NWRHerstellerbezeichnungText, NWRModellbezeichnung, NWRKaliber1Code, NWRKaliber1, NWRKaliber1Version, NWRKaliber2Code, NWRKaliber2, NWRKaliber2Version, NWRKaliber3Code, NWRKaliber3, NWRKaliber3Version, NWRKaliber4Code, NWRKaliber4, NWRKaliber4Version, NWRwaffentechnischeAusfuehrungCode, NWRwaffentechnischeAusfuehrung, NWRwaffentechnischeAusfuehrungVersion, NWRwaffentypFeingliederungCode, NWRwaffentypFeingliederung, NWRwaffentypFeingliederungVersion, NWRwaffentypAnlage1Code, NWRwaffentypAnlage1, NWRwaffentypAnlage1Version, NWRwaffentypkategorieCode, NWRwaffentypkategorie, NWRwaffentypkategorieVersion, Eingangsdatum, Eingangsbemerkung, Ausgangsdatum, Ausgangsbemerkung, Ueberlasser_Anrede, Ueberlasser_Firma, Ueberlasser_Nachname, Ueberlasser_Vorname, Ueberlasser_Geburtsdatum, Ueberlasser_Geburtsort, Ueberlasser_Strasse, Ueberlasser_Postfach, Ueberlasser_PLZ, Ueberlasser_Ort, Ueberlasser_Land, Ueberlasser_NWRStaatCode, Ueberlasser_NWRStaat, Ueberlasser_NWRStaatCodeVersion, Ueberlasser_EWB, Ueberlasser_EWB_Nummer, Ueberlasser_EWB_GueltigVon, Ueberlasser_EWB_GueltigBis, Ueberlasser_EWB_Ausstellungsbehoerde, Ueberlasser_EWB_Ausstellungsdatum, Ueberlasser_EWB_LfdNr, Ueberlasser_NWRPersonID, Ueberlasser_NWRErlaubnisID, Ueberlasser_NWRInBesitz, Erwerber_Anrede, Erwerber_Firma, Erwerber_Nachname, Erwerber_Vorname, Erwerber_Geburtsdatum, Erwerber_Geburtsort, Erwerber_Strasse, Erwerber_Postfach, Erwerber_PLZ, Erwerber_Ort, Erwerber_Land, Erwerber_NWRStaatCode, Erwerber_NWRStaat, Erwerber_NWRStaatCodeVersion, Erwerber_EWB, Erwerber_EWB_Nummer, Erwerber_EWB_GueltigVon, Erwerber_EWB_GueltigBis, Erwerber_EWB_Ausstellungsbehoerde, Erwerber_EWB_Ausstellungsdatum, Erwerber_EWB_LfdNr, Erwerber_NWRPersonID, Erwerber_NWRErlaubnisID, ErstelltAm, GeaendertAm, Protokoll, NWRLetzteMeldungID, NWRImportJahr, NWRHerstellungsJahr, WTBuch, Meldebehoerde}
            rowEVBEVIOWaHaWTBuchRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowEVBEVIOWaHaWTBuchRow)
            Return rowEVBEVIOWaHaWTBuchRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function FindById(ByVal Id As Integer) As EVBEVIOWaHaWTBuchRow
            Return CType(Me.Rows.Find(New Object() {Id}),EVBEVIOWaHaWTBuchRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As EVBEVIOWaHaWTBuchDataTable = CType(MyBase.Clone,EVBEVIOWaHaWTBuchDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New EVBEVIOWaHaWTBuchDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnId = MyBase.Columns("Id")
            Me.columnWaBuch = MyBase.Columns("WaBuch")
            Me.columnLfdNr = MyBase.Columns("LfdNr")
            Me.columnBezeichnung = MyBase.Columns("Bezeichnung")
            Me.columnSeriennummer = MyBase.Columns("Seriennummer")
            Me.columnBemerkung = MyBase.Columns("Bemerkung")
            Me.columnNWRWaffenteilID = MyBase.Columns("NWRWaffenteilID")
            Me.columnNWRWesentlichesWaffenteilCode = MyBase.Columns("NWRWesentlichesWaffenteilCode")
            Me.columnNWRWesentlichesWaffenteil = MyBase.Columns("NWRWesentlichesWaffenteil")
            Me.columnNWRWesentlichesWaffenteilVersion = MyBase.Columns("NWRWesentlichesWaffenteilVersion")
            Me.columnNWRHerstellerbezeichnungCode = MyBase.Columns("NWRHerstellerbezeichnungCode")
            Me.columnNWRHerstellerbezeichnung = MyBase.Columns("NWRHerstellerbezeichnung")
            Me.columnNWRHerstellerbezeichnungVersion = MyBase.Columns("NWRHerstellerbezeichnungVersion")
            Me.columnNWRHerstellerbezeichnungText = MyBase.Columns("NWRHerstellerbezeichnungText")
            Me.columnNWRModellbezeichnung = MyBase.Columns("NWRModellbezeichnung")
            Me.columnNWRKaliber1Code = MyBase.Columns("NWRKaliber1Code")
            Me.columnNWRKaliber1 = MyBase.Columns("NWRKaliber1")
            Me.columnNWRKaliber1Version = MyBase.Columns("NWRKaliber1Version")
            Me.columnNWRKaliber2Code = MyBase.Columns("NWRKaliber2Code")
            Me.columnNWRKaliber2 = MyBase.Columns("NWRKaliber2")
            Me.columnNWRKaliber2Version = MyBase.Columns("NWRKaliber2Version")
            Me.columnNWRKaliber3Code = MyBase.Columns("NWRKaliber3Code")
            Me.columnNWRKaliber3 = MyBase.Columns("NWRKaliber3")
            Me.columnNWRKaliber3Version = MyBase.Columns("NWRKaliber3Version")
            Me.columnNWRKaliber4Code = MyBase.Columns("NWRKaliber4Code")
            Me.columnNWRKaliber4 = MyBase.Columns("NWRKaliber4")
            Me.columnNWRKaliber4Version = MyBase.Columns("NWRKaliber4Version")
            Me.columnNWRwaffentechnischeAusfuehrungCode = MyBase.Columns("NWRwaffentechnischeAusfuehrungCode")
            Me.columnNWRwaffentechnischeAusfuehrung = MyBase.Columns("NWRwaffentechnischeAusfuehrung")
            Me.columnNWRwaffentechnischeAusfuehrungVersion = MyBase.Columns("NWRwaffentechnischeAusfuehrungVersion")
            Me.columnNWRwaffentypFeingliederungCode = MyBase.Columns("NWRwaffentypFeingliederungCode")
            Me.columnNWRwaffentypFeingliederung = MyBase.Columns("NWRwaffentypFeingliederung")
            Me.columnNWRwaffentypFeingliederungVersion = MyBase.Columns("NWRwaffentypFeingliederungVersion")
            Me.columnNWRwaffentypAnlage1Code = MyBase.Columns("NWRwaffentypAnlage1Code")
            Me.columnNWRwaffentypAnlage1 = MyBase.Columns("NWRwaffentypAnlage1")
            Me.columnNWRwaffentypAnlage1Version = MyBase.Columns("NWRwaffentypAnlage1Version")
            Me.columnNWRwaffentypkategorieCode = MyBase.Columns("NWRwaffentypkategorieCode")
            Me.columnNWRwaffentypkategorie = MyBase.Columns("NWRwaffentypkategorie")
            Me.columnNWRwaffentypkategorieVersion = MyBase.Columns("NWRwaffentypkategorieVersion")
            Me.columnEingangsdatum = MyBase.Columns("Eingangsdatum")
            Me.columnEingangsbemerkung = MyBase.Columns("Eingangsbemerkung")
            Me.columnAusgangsdatum = MyBase.Columns("Ausgangsdatum")
            Me.columnAusgangsbemerkung = MyBase.Columns("Ausgangsbemerkung")
            Me.columnUeberlasser_Anrede = MyBase.Columns("Ueberlasser_Anrede")
            Me.columnUeberlasser_Firma = MyBase.Columns("Ueberlasser_Firma")
            Me.columnUeberlasser_Nachname = MyBase.Columns("Ueberlasser_Nachname")
            Me.columnUeberlasser_Vorname = MyBase.Columns("Ueberlasser_Vorname")
            Me.columnUeberlasser_Geburtsdatum = MyBase.Columns("Ueberlasser_Geburtsdatum")
            Me.columnUeberlasser_Geburtsort = MyBase.Columns("Ueberlasser_Geburtsort")
            Me.columnUeberlasser_Strasse = MyBase.Columns("Ueberlasser_Strasse")
            Me.columnUeberlasser_Postfach = MyBase.Columns("Ueberlasser_Postfach")
            Me.columnUeberlasser_PLZ = MyBase.Columns("Ueberlasser_PLZ")
            Me.columnUeberlasser_Ort = MyBase.Columns("Ueberlasser_Ort")
            Me.columnUeberlasser_Land = MyBase.Columns("Ueberlasser_Land")
            Me.columnUeberlasser_NWRStaatCode = MyBase.Columns("Ueberlasser_NWRStaatCode")
            Me.columnUeberlasser_NWRStaat = MyBase.Columns("Ueberlasser_NWRStaat")
            Me.columnUeberlasser_NWRStaatCodeVersion = MyBase.Columns("Ueberlasser_NWRStaatCodeVersion")
            Me.columnUeberlasser_EWB = MyBase.Columns("Ueberlasser_EWB")
            Me.columnUeberlasser_EWB_Nummer = MyBase.Columns("Ueberlasser_EWB_Nummer")
            Me.columnUeberlasser_EWB_GueltigVon = MyBase.Columns("Ueberlasser_EWB_GueltigVon")
            Me.columnUeberlasser_EWB_GueltigBis = MyBase.Columns("Ueberlasser_EWB_GueltigBis")
            Me.columnUeberlasser_EWB_Ausstellungsbehoerde = MyBase.Columns("Ueberlasser_EWB_Ausstellungsbehoerde")
            Me.columnUeberlasser_EWB_Ausstellungsdatum = MyBase.Columns("Ueberlasser_EWB_Ausstellungsdatum")
            Me.columnUeberlasser_EWB_LfdNr = MyBase.Columns("Ueberlasser_EWB_LfdNr")
            Me.columnUeberlasser_NWRPersonID = MyBase.Columns("Ueberlasser_NWRPersonID")
            Me.columnUeberlasser_NWRErlaubnisID = MyBase.Columns("Ueberlasser_NWRErlaubnisID")
            Me.columnUeberlasser_NWRInBesitz = MyBase.Columns("Ueberlasser_NWRInBesitz")
            Me.columnErwerber_Anrede = MyBase.Columns("Erwerber_Anrede")
            Me.columnErwerber_Firma = MyBase.Columns("Erwerber_Firma")
            Me.columnErwerber_Nachname = MyBase.Columns("Erwerber_Nachname")
            Me.columnErwerber_Vorname = MyBase.Columns("Erwerber_Vorname")
            Me.columnErwerber_Geburtsdatum = MyBase.Columns("Erwerber_Geburtsdatum")
            Me.columnErwerber_Geburtsort = MyBase.Columns("Erwerber_Geburtsort")
            Me.columnErwerber_Strasse = MyBase.Columns("Erwerber_Strasse")
            Me.columnErwerber_Postfach = MyBase.Columns("Erwerber_Postfach")
            Me.columnErwerber_PLZ = MyBase.Columns("Erwerber_PLZ")
            Me.columnErwerber_Ort = MyBase.Columns("Erwerber_Ort")
            Me.columnErwerber_Land = MyBase.Columns("Erwerber_Land")
            Me.columnErwerber_NWRStaatCode = MyBase.Columns("Erwerber_NWRStaatCode")
            Me.columnErwerber_NWRStaat = MyBase.Columns("Erwerber_NWRStaat")
            Me.columnErwerber_NWRStaatCodeVersion = MyBase.Columns("Erwerber_NWRStaatCodeVersion")
            Me.columnErwerber_EWB = MyBase.Columns("Erwerber_EWB")
            Me.columnErwerber_EWB_Nummer = MyBase.Columns("Erwerber_EWB_Nummer")
            Me.columnErwerber_EWB_GueltigVon = MyBase.Columns("Erwerber_EWB_GueltigVon")
            Me.columnErwerber_EWB_GueltigBis = MyBase.Columns("Erwerber_EWB_GueltigBis")
            Me.columnErwerber_EWB_Ausstellungsbehoerde = MyBase.Columns("Erwerber_EWB_Ausstellungsbehoerde")
            Me.columnErwerber_EWB_Ausstellungsdatum = MyBase.Columns("Erwerber_EWB_Ausstellungsdatum")
            Me.columnErwerber_EWB_LfdNr = MyBase.Columns("Erwerber_EWB_LfdNr")
            Me.columnErwerber_NWRPersonID = MyBase.Columns("Erwerber_NWRPersonID")
            Me.columnErwerber_NWRErlaubnisID = MyBase.Columns("Erwerber_NWRErlaubnisID")
            Me.columnErstelltAm = MyBase.Columns("ErstelltAm")
            Me.columnGeaendertAm = MyBase.Columns("GeaendertAm")
            Me.columnProtokoll = MyBase.Columns("Protokoll")
            Me.columnNWRLetzteMeldungID = MyBase.Columns("NWRLetzteMeldungID")
            Me.columnNWRImportJahr = MyBase.Columns("NWRImportJahr")
            Me.columnNWRHerstellungsJahr = MyBase.Columns("NWRHerstellungsJahr")
            Me.columnWTBuch = MyBase.Columns("WTBuch")
            Me.columnMeldebehoerde = MyBase.Columns("Meldebehoerde")
        End Sub
        
    End Class
    
End Class
