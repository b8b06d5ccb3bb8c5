Option Strict Off
Option Explicit On

Partial Public Class dsShotlLineWaffenteilebuch
    Inherits Global.System.Data.DataSet
    
    Partial Public Class EVBEVIOWaHaWTBuchDataTable
        Inherits Global.System.Data.TypedTableBase(Of EVBEVIOWaHaWTBuchRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            Me.columnId = New Global.System.Data.DataColumn("Id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnId)
            Me.columnWaBuch = New Global.System.Data.DataColumn("WaBuch", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWaBuch)
            Me.columnLfdNr = New Global.System.Data.DataColumn("LfdNr", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLfdNr)
            Me.columnBezeichnung = New Global.System.Data.DataColumn("Bezeichnung", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBezeichnung)
            Me.columnSeriennummer = New Global.System.Data.DataColumn("Seriennummer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSeriennummer)
            Me.columnBemerkung = New Global.System.Data.DataColumn("Bemerkung", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBemerkung)
            Me.columnNWRWaffenteilID = New Global.System.Data.DataColumn("NWRWaffenteilID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNWRWaffenteilID)
            Me.columnNWRWesentlichesWaffenteilCode = New Global.System.Data.DataColumn("NWRWesentlichesWaffenteilCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNWRWesentlichesWaffenteilCode)
            Me.columnNWRWesentlichesWaffenteil = New Global.System.Data.DataColumn("NWRWesentlichesWaffenteil", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNWRWesentlichesWaffenteil)
            Me.columnNWRWesentlichesWaffenteilVersion = New Global.System.Data.DataColumn("NWRWesentlichesWaffenteilVersion", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNWRWesentlichesWaffenteilVersion)
            Me.columnNWRHerstellerbezeichnungCode = New Global.System.Data.DataColumn("NWRHerstellerbezeichnungCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNWRHerstellerbezeichnungCode)
            Me.columnNWRHerstellerbezeichnung = New Global.System.Data.DataColumn("NWRHerstellerbezeichnung", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNWRHerstellerbezeichnung)
            Me.columnNWRHerstellerbezeichnungVersion = New Global.System.Data.DataColumn("NWRHerstellerbezeichnungVersion", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNWRHerstellerbezeichnungVersion)
            Me.columnNWRHerstellerbezeichnungText = New Global.System.Data.DataColumn("NWRHerstellerbezeichnungText", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNWRHerstellerbezeichnungText)
            Me.columnNWRModellbezeichnung = New Global.System.Data.DataColumn("NWRModellbezeichnung", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNWRModellbezeichnung)
            Me.columnNWRKaliber1Code = New Global.System.Data.DataColumn("NWRKaliber1Code", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNWRKaliber1Code)
            Me.columnNWRKaliber1 = New Global.System.Data.DataColumn("NWRKaliber1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNWRKaliber1)
            Me.columnNWRKaliber1Version = New Global.System.Data.DataColumn("NWRKaliber1Version", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNWRKaliber1Version)
            Me.columnNWRKaliber2Code = New Global.System.Data.DataColumn("NWRKaliber2Code", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNWRKaliber2Code)
            Me.columnNWRKaliber2 = New Global.System.Data.DataColumn("NWRKaliber2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNWRKaliber2)
            Me.columnNWRKaliber2Version = New Global.System.Data.DataColumn("NWRKaliber2Version", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNWRKaliber2Version)
            Me.columnNWRKaliber3Code = New Global.System.Data.DataColumn("NWRKaliber3Code", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNWRKaliber3Code)
            Me.columnNWRKaliber3 = New Global.System.Data.DataColumn("NWRKaliber3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNWRKaliber3)
            Me.columnNWRKaliber3Version = New Global.System.Data.DataColumn("NWRKaliber3Version", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNWRKaliber3Version)
            Me.columnNWRKaliber4Code = New Global.System.Data.DataColumn("NWRKaliber4Code", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNWRKaliber4Code)
            Me.columnNWRKaliber4 = New Global.System.Data.DataColumn("NWRKaliber4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNWRKaliber4)
            Me.columnNWRKaliber4Version = New Global.System.Data.DataColumn("NWRKaliber4Version", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNWRKaliber4Version)
            Me.columnNWRwaffentechnischeAusfuehrungCode = New Global.System.Data.DataColumn("NWRwaffentechnischeAusfuehrungCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNWRwaffentechnischeAusfuehrungCode)
            Me.columnNWRwaffentechnischeAusfuehrung = New Global.System.Data.DataColumn("NWRwaffentechnischeAusfuehrung", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNWRwaffentechnischeAusfuehrung)
            Me.columnNWRwaffentechnischeAusfuehrungVersion = New Global.System.Data.DataColumn("NWRwaffentechnischeAusfuehrungVersion", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNWRwaffentechnischeAusfuehrungVersion)
            Me.columnNWRwaffentypFeingliederungCode = New Global.System.Data.DataColumn("NWRwaffentypFeingliederungCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNWRwaffentypFeingliederungCode)
            Me.columnNWRwaffentypFeingliederung = New Global.System.Data.DataColumn("NWRwaffentypFeingliederung", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNWRwaffentypFeingliederung)
            Me.columnNWRwaffentypFeingliederungVersion = New Global.System.Data.DataColumn("NWRwaffentypFeingliederungVersion", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNWRwaffentypFeingliederungVersion)
            Me.columnNWRwaffentypAnlage1Code = New Global.System.Data.DataColumn("NWRwaffentypAnlage1Code", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNWRwaffentypAnlage1Code)
            Me.columnNWRwaffentypAnlage1 = New Global.System.Data.DataColumn("NWRwaffentypAnlage1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNWRwaffentypAnlage1)
            Me.columnNWRwaffentypAnlage1Version = New Global.System.Data.DataColumn("NWRwaffentypAnlage1Version", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNWRwaffentypAnlage1Version)
            Me.columnNWRwaffentypkategorieCode = New Global.System.Data.DataColumn("NWRwaffentypkategorieCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNWRwaffentypkategorieCode)
            Me.columnNWRwaffentypkategorie = New Global.System.Data.DataColumn("NWRwaffentypkategorie", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNWRwaffentypkategorie)
            Me.columnNWRwaffentypkategorieVersion = New Global.System.Data.DataColumn("NWRwaffentypkategorieVersion", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNWRwaffentypkategorieVersion)
            Me.columnEingangsdatum = New Global.System.Data.DataColumn("Eingangsdatum", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEingangsdatum)
            Me.columnEingangsbemerkung = New Global.System.Data.DataColumn("Eingangsbemerkung", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEingangsbemerkung)
            Me.columnAusgangsdatum = New Global.System.Data.DataColumn("Ausgangsdatum", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAusgangsdatum)
            Me.columnAusgangsbemerkung = New Global.System.Data.DataColumn("Ausgangsbemerkung", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAusgangsbemerkung)
            Me.columnUeberlasser_Anrede = New Global.System.Data.DataColumn("Ueberlasser_Anrede", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUeberlasser_Anrede)
            Me.columnUeberlasser_Firma = New Global.System.Data.DataColumn("Ueberlasser_Firma", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUeberlasser_Firma)
            Me.columnUeberlasser_Nachname = New Global.System.Data.DataColumn("Ueberlasser_Nachname", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUeberlasser_Nachname)
            Me.columnUeberlasser_Vorname = New Global.System.Data.DataColumn("Ueberlasser_Vorname", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUeberlasser_Vorname)
            Me.columnUeberlasser_Geburtsdatum = New Global.System.Data.DataColumn("Ueberlasser_Geburtsdatum", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUeberlasser_Geburtsdatum)
            Me.columnUeberlasser_Geburtsort = New Global.System.Data.DataColumn("Ueberlasser_Geburtsort", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUeberlasser_Geburtsort)
            Me.columnUeberlasser_Strasse = New Global.System.Data.DataColumn("Ueberlasser_Strasse", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUeberlasser_Strasse)
            Me.columnUeberlasser_Postfach = New Global.System.Data.DataColumn("Ueberlasser_Postfach", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUeberlasser_Postfach)
            Me.columnUeberlasser_PLZ = New Global.System.Data.DataColumn("Ueberlasser_PLZ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUeberlasser_PLZ)
            Me.columnUeberlasser_Ort = New Global.System.Data.DataColumn("Ueberlasser_Ort", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUeberlasser_Ort)
            Me.columnUeberlasser_Land = New Global.System.Data.DataColumn("Ueberlasser_Land", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUeberlasser_Land)
            Me.columnUeberlasser_NWRStaatCode = New Global.System.Data.DataColumn("Ueberlasser_NWRStaatCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUeberlasser_NWRStaatCode)
            Me.columnUeberlasser_NWRStaat = New Global.System.Data.DataColumn("Ueberlasser_NWRStaat", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUeberlasser_NWRStaat)
            Me.columnUeberlasser_NWRStaatCodeVersion = New Global.System.Data.DataColumn("Ueberlasser_NWRStaatCodeVersion", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUeberlasser_NWRStaatCodeVersion)
            Me.columnUeberlasser_EWB = New Global.System.Data.DataColumn("Ueberlasser_EWB", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUeberlasser_EWB)
            Me.columnUeberlasser_EWB_Nummer = New Global.System.Data.DataColumn("Ueberlasser_EWB_Nummer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUeberlasser_EWB_Nummer)
            Me.columnUeberlasser_EWB_GueltigVon = New Global.System.Data.DataColumn("Ueberlasser_EWB_GueltigVon", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUeberlasser_EWB_GueltigVon)
            Me.columnUeberlasser_EWB_GueltigBis = New Global.System.Data.DataColumn("Ueberlasser_EWB_GueltigBis", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUeberlasser_EWB_GueltigBis)
            Me.columnUeberlasser_EWB_Ausstellungsbehoerde = New Global.System.Data.DataColumn("Ueberlasser_EWB_Ausstellungsbehoerde", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUeberlasser_EWB_Ausstellungsbehoerde)
            Me.columnUeberlasser_EWB_Ausstellungsdatum = New Global.System.Data.DataColumn("Ueberlasser_EWB_Ausstellungsdatum", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUeberlasser_EWB_Ausstellungsdatum)
            Me.columnUeberlasser_EWB_LfdNr = New Global.System.Data.DataColumn("Ueberlasser_EWB_LfdNr", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUeberlasser_EWB_LfdNr)
            Me.columnUeberlasser_NWRPersonID = New Global.System.Data.DataColumn("Ueberlasser_NWRPersonID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUeberlasser_NWRPersonID)
            Me.columnUeberlasser_NWRErlaubnisID = New Global.System.Data.DataColumn("Ueberlasser_NWRErlaubnisID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUeberlasser_NWRErlaubnisID)
            Me.columnUeberlasser_NWRInBesitz = New Global.System.Data.DataColumn("Ueberlasser_NWRInBesitz", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUeberlasser_NWRInBesitz)
            Me.columnErwerber_Anrede = New Global.System.Data.DataColumn("Erwerber_Anrede", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnErwerber_Anrede)
            Me.columnErwerber_Firma = New Global.System.Data.DataColumn("Erwerber_Firma", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnErwerber_Firma)
            Me.columnErwerber_Nachname = New Global.System.Data.DataColumn("Erwerber_Nachname", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnErwerber_Nachname)
            Me.columnErwerber_Vorname = New Global.System.Data.DataColumn("Erwerber_Vorname", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnErwerber_Vorname)
            Me.columnErwerber_Geburtsdatum = New Global.System.Data.DataColumn("Erwerber_Geburtsdatum", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnErwerber_Geburtsdatum)
            Me.columnErwerber_Geburtsort = New Global.System.Data.DataColumn("Erwerber_Geburtsort", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnErwerber_Geburtsort)
            Me.columnErwerber_Strasse = New Global.System.Data.DataColumn("Erwerber_Strasse", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnErwerber_Strasse)
            Me.columnErwerber_Postfach = New Global.System.Data.DataColumn("Erwerber_Postfach", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnErwerber_Postfach)
            Me.columnErwerber_PLZ = New Global.System.Data.DataColumn("Erwerber_PLZ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnErwerber_PLZ)
            Me.columnErwerber_Ort = New Global.System.Data.DataColumn("Erwerber_Ort", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnErwerber_Ort)
            Me.columnErwerber_Land = New Global.System.Data.DataColumn("Erwerber_Land", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnErwerber_Land)
            Me.columnErwerber_NWRStaatCode = New Global.System.Data.DataColumn("Erwerber_NWRStaatCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnErwerber_NWRStaatCode)
            Me.columnErwerber_NWRStaat = New Global.System.Data.DataColumn("Erwerber_NWRStaat", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnErwerber_NWRStaat)
            Me.columnErwerber_NWRStaatCodeVersion = New Global.System.Data.DataColumn("Erwerber_NWRStaatCodeVersion", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnErwerber_NWRStaatCodeVersion)
            Me.columnErwerber_EWB = New Global.System.Data.DataColumn("Erwerber_EWB", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnErwerber_EWB)
            Me.columnErwerber_EWB_Nummer = New Global.System.Data.DataColumn("Erwerber_EWB_Nummer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnErwerber_EWB_Nummer)
            Me.columnErwerber_EWB_GueltigVon = New Global.System.Data.DataColumn("Erwerber_EWB_GueltigVon", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnErwerber_EWB_GueltigVon)
            Me.columnErwerber_EWB_GueltigBis = New Global.System.Data.DataColumn("Erwerber_EWB_GueltigBis", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnErwerber_EWB_GueltigBis)
            Me.columnErwerber_EWB_Ausstellungsbehoerde = New Global.System.Data.DataColumn("Erwerber_EWB_Ausstellungsbehoerde", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnErwerber_EWB_Ausstellungsbehoerde)
            Me.columnErwerber_EWB_Ausstellungsdatum = New Global.System.Data.DataColumn("Erwerber_EWB_Ausstellungsdatum", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnErwerber_EWB_Ausstellungsdatum)
            Me.columnErwerber_EWB_LfdNr = New Global.System.Data.DataColumn("Erwerber_EWB_LfdNr", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnErwerber_EWB_LfdNr)
            Me.columnErwerber_NWRPersonID = New Global.System.Data.DataColumn("Erwerber_NWRPersonID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnErwerber_NWRPersonID)
            Me.columnErwerber_NWRErlaubnisID = New Global.System.Data.DataColumn("Erwerber_NWRErlaubnisID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnErwerber_NWRErlaubnisID)
            Me.columnErstelltAm = New Global.System.Data.DataColumn("ErstelltAm", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnErstelltAm)
            Me.columnGeaendertAm = New Global.System.Data.DataColumn("GeaendertAm", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGeaendertAm)
            Me.columnProtokoll = New Global.System.Data.DataColumn("Protokoll", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProtokoll)
            Me.columnNWRLetzteMeldungID = New Global.System.Data.DataColumn("NWRLetzteMeldungID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNWRLetzteMeldungID)
            Me.columnNWRImportJahr = New Global.System.Data.DataColumn("NWRImportJahr", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNWRImportJahr)
            Me.columnNWRHerstellungsJahr = New Global.System.Data.DataColumn("NWRHerstellungsJahr", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNWRHerstellungsJahr)
            Me.columnWTBuch = New Global.System.Data.DataColumn("WTBuch", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWTBuch)
            Me.columnMeldebehoerde = New Global.System.Data.DataColumn("Meldebehoerde", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMeldebehoerde)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnId}, true))
            Me.columnId.AllowDBNull = false
            Me.columnId.Unique = true
            Me.columnWaBuch.MaxLength = 20
            Me.columnBezeichnung.MaxLength = 100
            Me.columnSeriennummer.MaxLength = 100
            Me.columnBemerkung.MaxLength = 2147483647
            Me.columnNWRWaffenteilID.MaxLength = 21
            Me.columnNWRWesentlichesWaffenteilCode.MaxLength = 50
            Me.columnNWRWesentlichesWaffenteil.MaxLength = 50
            Me.columnNWRWesentlichesWaffenteilVersion.MaxLength = 50
            Me.columnNWRHerstellerbezeichnungCode.MaxLength = 50
            Me.columnNWRHerstellerbezeichnung.MaxLength = 50
            Me.columnNWRHerstellerbezeichnungVersion.MaxLength = 50
            Me.columnNWRHerstellerbezeichnungText.MaxLength = 50
            Me.columnNWRModellbezeichnung.MaxLength = 30
            Me.columnNWRKaliber1Code.MaxLength = 50
            Me.columnNWRKaliber1.MaxLength = 50
            Me.columnNWRKaliber1Version.MaxLength = 50
            Me.columnNWRKaliber2Code.MaxLength = 50
            Me.columnNWRKaliber2.MaxLength = 50
            Me.columnNWRKaliber2Version.MaxLength = 50
            Me.columnNWRKaliber3Code.MaxLength = 50
            Me.columnNWRKaliber3.MaxLength = 50
            Me.columnNWRKaliber3Version.MaxLength = 50
            Me.columnNWRKaliber4Code.MaxLength = 50
            Me.columnNWRKaliber4.MaxLength = 50
            Me.columnNWRKaliber4Version.MaxLength = 50
            Me.columnNWRwaffentechnischeAusfuehrungCode.MaxLength = 50
            Me.columnNWRwaffentechnischeAusfuehrung.MaxLength = 50
            Me.columnNWRwaffentechnischeAusfuehrungVersion.MaxLength = 50
            Me.columnNWRwaffentypFeingliederungCode.MaxLength = 500
            Me.columnNWRwaffentypFeingliederung.MaxLength = 500
            Me.columnNWRwaffentypFeingliederungVersion.MaxLength = 500
            Me.columnNWRwaffentypAnlage1Code.MaxLength = 500
            Me.columnNWRwaffentypAnlage1.MaxLength = 500
            Me.columnNWRwaffentypAnlage1Version.MaxLength = 500
            Me.columnNWRwaffentypkategorieCode.MaxLength = 50
            Me.columnNWRwaffentypkategorie.MaxLength = 50
            Me.columnNWRwaffentypkategorieVersion.MaxLength = 50
            Me.columnEingangsbemerkung.MaxLength = 2147483647
            Me.columnAusgangsbemerkung.MaxLength = 2147483647
            Me.columnUeberlasser_Anrede.MaxLength = 15
            Me.columnUeberlasser_Firma.MaxLength = 100
            Me.columnUeberlasser_Nachname.MaxLength = 100
            Me.columnUeberlasser_Vorname.MaxLength = 100
            Me.columnUeberlasser_Geburtsort.MaxLength = 100
            Me.columnUeberlasser_Strasse.MaxLength = 100
            Me.columnUeberlasser_Postfach.MaxLength = 100
            Me.columnUeberlasser_PLZ.MaxLength = 10
            Me.columnUeberlasser_Ort.MaxLength = 100
            Me.columnUeberlasser_Land.MaxLength = 100
            Me.columnUeberlasser_NWRStaatCode.MaxLength = 10
            Me.columnUeberlasser_NWRStaat.MaxLength = 500
            Me.columnUeberlasser_NWRStaatCodeVersion.MaxLength = 50
            Me.columnUeberlasser_EWB.MaxLength = 100
            Me.columnUeberlasser_EWB_Nummer.MaxLength = 50
            Me.columnUeberlasser_EWB_Ausstellungsbehoerde.MaxLength = 100
            Me.columnUeberlasser_EWB_LfdNr.MaxLength = 10
            Me.columnUeberlasser_NWRPersonID.MaxLength = 21
            Me.columnUeberlasser_NWRErlaubnisID.MaxLength = 21
            Me.columnErwerber_Anrede.MaxLength = 15
            Me.columnErwerber_Firma.MaxLength = 100
            Me.columnErwerber_Nachname.MaxLength = 100
            Me.columnErwerber_Vorname.MaxLength = 100
            Me.columnErwerber_Geburtsort.MaxLength = 100
            Me.columnErwerber_Strasse.MaxLength = 100
            Me.columnErwerber_Postfach.MaxLength = 100
            Me.columnErwerber_PLZ.MaxLength = 10
            Me.columnErwerber_Ort.MaxLength = 100
            Me.columnErwerber_Land.MaxLength = 100
            Me.columnErwerber_NWRStaatCode.MaxLength = 10
            Me.columnErwerber_NWRStaat.MaxLength = 500
            Me.columnErwerber_NWRStaatCodeVersion.MaxLength = 50
            Me.columnErwerber_EWB.MaxLength = 100
            Me.columnErwerber_EWB_Nummer.MaxLength = 50
            Me.columnErwerber_EWB_Ausstellungsbehoerde.MaxLength = 100
            Me.columnErwerber_EWB_LfdNr.MaxLength = 10
            Me.columnErwerber_NWRPersonID.MaxLength = 21
            Me.columnErwerber_NWRErlaubnisID.MaxLength = 21
            Me.columnProtokoll.MaxLength = 2147483647
            Me.columnWTBuch.AllowDBNull = false
            Me.columnWTBuch.MaxLength = 20
            Me.columnMeldebehoerde.MaxLength = 8000
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function NewEVBEVIOWaHaWTBuchRow() As EVBEVIOWaHaWTBuchRow
            Return CType(Me.NewRow,EVBEVIOWaHaWTBuchRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New EVBEVIOWaHaWTBuchRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(EVBEVIOWaHaWTBuchRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.EVBEVIOWaHaWTBuchRowChangedEvent) Is Nothing) Then
                RaiseEvent EVBEVIOWaHaWTBuchRowChanged(Me, New EVBEVIOWaHaWTBuchRowChangeEvent(CType(e.Row,EVBEVIOWaHaWTBuchRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.EVBEVIOWaHaWTBuchRowChangingEvent) Is Nothing) Then
                RaiseEvent EVBEVIOWaHaWTBuchRowChanging(Me, New EVBEVIOWaHaWTBuchRowChangeEvent(CType(e.Row,EVBEVIOWaHaWTBuchRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.EVBEVIOWaHaWTBuchRowDeletedEvent) Is Nothing) Then
                RaiseEvent EVBEVIOWaHaWTBuchRowDeleted(Me, New EVBEVIOWaHaWTBuchRowChangeEvent(CType(e.Row,EVBEVIOWaHaWTBuchRow), e.Action))
            End If
        End Sub
        
    End Class
    
End Class
