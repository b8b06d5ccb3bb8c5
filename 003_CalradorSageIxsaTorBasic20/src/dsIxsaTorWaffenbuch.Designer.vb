Partial Public Class dsIxsaTorWaffenbuch
    Inherits Global.System.Data.DataSet
    
    Partial Public Class EVBEVIOWaHaWaffenbuchDataTable
        Inherits Global.System.Data.TypedTableBase(Of EVBEVIOWaHaWaffenbuchRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As EVBEVIOWaHaWaffenbuchDataTable = CType(MyBase.Clone,EVBEVIOWaHaWaffenbuchDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New EVBEVIOWaHaWaffenbuchDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnBuch = MyBase.Columns("Buch")
            Me.columnLfdNr = MyBase.Columns("LfdNr")
            Me.columnWaffenbezeichnung = MyBase.Columns("Waffenbezeichnung")
            Me.columnWaffennummer = MyBase.Columns("Waffennummer")
            Me.columnWaffenart = MyBase.Columns("Waffenart")
            Me.columnWaffenhersteller = MyBase.Columns("Waffenhersteller")
            Me.columnWaffenfabrikat = MyBase.Columns("Waffenfabrikat")
            Me.columnWaffenkaliber = MyBase.Columns("Waffenkaliber")
            Me.columnZustand = MyBase.Columns("Zustand")
            Me.columnWaffenzusaetze = MyBase.Columns("Waffenzusaetze")
            Me.columnWaffenbemerkung = MyBase.Columns("Waffenbemerkung")
            Me.columnEingangsdatum = MyBase.Columns("Eingangsdatum")
            Me.columnEingangsbemerkung = MyBase.Columns("Eingangsbemerkung")
            Me.columnAusgangsdatum = MyBase.Columns("Ausgangsdatum")
            Me.columnAusgangsbemerkung = MyBase.Columns("Ausgangsbemerkung")
            Me.columnUeberlasser_Anrede = MyBase.Columns("Ueberlasser_Anrede")
            Me.columnUeberlasser_Nachname = MyBase.Columns("Ueberlasser_Nachname")
            Me.columnUeberlasser_Vorname = MyBase.Columns("Ueberlasser_Vorname")
            Me.columnUeberlasser_Geburtsdatum = MyBase.Columns("Ueberlasser_Geburtsdatum")
            Me.columnUeberlasser_Strasse = MyBase.Columns("Ueberlasser_Strasse")
            Me.columnUeberlasser_PLZ = MyBase.Columns("Ueberlasser_PLZ")
            Me.columnUeberlasser_Ort = MyBase.Columns("Ueberlasser_Ort")
            Me.columnUeberlasser_Land = MyBase.Columns("Ueberlasser_Land")
            Me.columnUeberlasser_EWB = MyBase.Columns("Ueberlasser_EWB")
            Me.columnUeberlasser_EWB_Nummer = MyBase.Columns("Ueberlasser_EWB_Nummer")
            Me.columnUeberlasser_EWB_GueltigVon = MyBase.Columns("Ueberlasser_EWB_GueltigVon")
            Me.columnUeberlasser_EWB_GueltigBis = MyBase.Columns("Ueberlasser_EWB_GueltigBis")
            Me.columnUeberlasser_EWB_Ausstellungsbehoerde = MyBase.Columns("Ueberlasser_EWB_Ausstellungsbehoerde")
            Me.columnUeberlasser_EWB_Ausstellungsdatum = MyBase.Columns("Ueberlasser_EWB_Ausstellungsdatum")
            Me.columnUeberlasser_EWB_LfdNr = MyBase.Columns("Ueberlasser_EWB_LfdNr")
            Me.columnErwerber_Anrede = MyBase.Columns("Erwerber_Anrede")
            Me.columnErwerber_Nachname = MyBase.Columns("Erwerber_Nachname")
            Me.columnErwerber_Vorname = MyBase.Columns("Erwerber_Vorname")
            Me.columnErwerber_Geburtsdatum = MyBase.Columns("Erwerber_Geburtsdatum")
            Me.columnErwerber_Geburtsort = MyBase.Columns("Erwerber_Geburtsort")
            Me.columnErwerber_Strasse = MyBase.Columns("Erwerber_Strasse")
            Me.columnErwerber_PLZ = MyBase.Columns("Erwerber_PLZ")
            Me.columnErwerber_Ort = MyBase.Columns("Erwerber_Ort")
            Me.columnErwerber_Land = MyBase.Columns("Erwerber_Land")
            Me.columnErwerber_EWB = MyBase.Columns("Erwerber_EWB")
            Me.columnErwerber_EWB_Nummer = MyBase.Columns("Erwerber_EWB_Nummer")
            Me.columnErwerber_EWB_GueltigVon = MyBase.Columns("Erwerber_EWB_GueltigVon")
            Me.columnErwerber_EWB_GueltigBis = MyBase.Columns("Erwerber_EWB_GueltigBis")
            Me.columnErwerber_EWB_Ausstellungsbehoerde = MyBase.Columns("Erwerber_EWB_Ausstellungsbehoerde")
            Me.columnErwerber_EWB_Ausstellungsdatum = MyBase.Columns("Erwerber_EWB_Ausstellungsdatum")
            Me.columnErwerber_EWB_LfdNr = MyBase.Columns("Erwerber_EWB_LfdNr")
            Me.columnBeschossen = MyBase.Columns("Beschossen")
            Me.columnBeschussamt = MyBase.Columns("Beschussamt")
            Me.columnBeschussdatum = MyBase.Columns("Beschussdatum")
            Me.columnMeldebehoerde = MyBase.Columns("Meldebehoerde")
            Me.columnErstelltAm = MyBase.Columns("ErstelltAm")
            Me.columnGeaendertAm = MyBase.Columns("GeaendertAm")
            Me.columnProtokoll = MyBase.Columns("Protokoll")
            Me.columnMemo = MyBase.Columns("Memo")
            Me.columnKategorie = MyBase.Columns("Kategorie")
            Me.columnPulvertyp = MyBase.Columns("Pulvertyp")
            Me.columnPulverform = MyBase.Columns("Pulverform")
            Me.columnDifferenzbestKz = MyBase.Columns("DifferenzbestKz")
            Me.columnExpr1 = MyBase.Columns("Expr1")
            Me.columnUeberlasser_Firma = MyBase.Columns("Ueberlasser_Firma")
            Me.columnErwerber_Firma = MyBase.Columns("Erwerber_Firma")
            Me.columnUeberlasser_Geburtsort = MyBase.Columns("Ueberlasser_Geburtsort")
            Me.columnNWRWaffeID = MyBase.Columns("NWRWaffeID")
            Me.columnErwerber_NWRPersonID = MyBase.Columns("Erwerber_NWRPersonID")
            Me.columnErwerber_NWRErlaubnisID = MyBase.Columns("Erwerber_NWRErlaubnisID")
            Me.columnUeberlasser_NWRPersonID = MyBase.Columns("Ueberlasser_NWRPersonID")
            Me.columnUeberlasser_NWRErlaubnisID = MyBase.Columns("Ueberlasser_NWRErlaubnisID")
            Me.columnUeberlasser_NWRStaat = MyBase.Columns("Ueberlasser_NWRStaat")
            Me.columnUeberlasser_Postfach = MyBase.Columns("Ueberlasser_Postfach")
            Me.columnErwerber_Postfach = MyBase.Columns("Erwerber_Postfach")
            Me.columnErwerber_NWRStaat = MyBase.Columns("Erwerber_NWRStaat")
            Me.columnNWRHerstellerbezeichnung = MyBase.Columns("NWRHerstellerbezeichnung")
            Me.columnNWRHerstellerbezeichnungText = MyBase.Columns("NWRHerstellerbezeichnungText")
            Me.columnNWRKaliber1 = MyBase.Columns("NWRKaliber1")
            Me.columnNWRKaliber2 = MyBase.Columns("NWRKaliber2")
            Me.columnNWRKaliber3 = MyBase.Columns("NWRKaliber3")
            Me.columnNWRKaliber4 = MyBase.Columns("NWRKaliber4")
            Me.columnNWRModellbezeichnung = MyBase.Columns("NWRModellbezeichnung")
            Me.columnNWRwaffentechnischeAusfuehrung = MyBase.Columns("NWRwaffentechnischeAusfuehrung")
            Me.columnNWRwaffenkategorie = MyBase.Columns("NWRwaffenkategorie")
            Me.columnNWRwaffentypAnlage1 = MyBase.Columns("NWRwaffentypAnlage1")
            Me.columnNWRwaffentypFeingliederung = MyBase.Columns("NWRwaffentypFeingliederung")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            Me.columnBuch = New Global.System.Data.DataColumn("Buch", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBuch)
            Me.columnLfdNr = New Global.System.Data.DataColumn("LfdNr", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLfdNr)
            Me.columnWaffenbezeichnung = New Global.System.Data.DataColumn("Waffenbezeichnung", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWaffenbezeichnung)
            Me.columnWaffennummer = New Global.System.Data.DataColumn("Waffennummer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWaffennummer)
            Me.columnWaffenart = New Global.System.Data.DataColumn("Waffenart", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWaffenart)
            Me.columnWaffenhersteller = New Global.System.Data.DataColumn("Waffenhersteller", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWaffenhersteller)
            Me.columnWaffenfabrikat = New Global.System.Data.DataColumn("Waffenfabrikat", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWaffenfabrikat)
            Me.columnWaffenkaliber = New Global.System.Data.DataColumn("Waffenkaliber", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWaffenkaliber)
            Me.columnZustand = New Global.System.Data.DataColumn("Zustand", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnZustand)
            Me.columnWaffenzusaetze = New Global.System.Data.DataColumn("Waffenzusaetze", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWaffenzusaetze)
            Me.columnWaffenbemerkung = New Global.System.Data.DataColumn("Waffenbemerkung", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWaffenbemerkung)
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
            Me.columnUeberlasser_Nachname = New Global.System.Data.DataColumn("Ueberlasser_Nachname", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUeberlasser_Nachname)
            Me.columnUeberlasser_Vorname = New Global.System.Data.DataColumn("Ueberlasser_Vorname", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUeberlasser_Vorname)
            Me.columnUeberlasser_Geburtsdatum = New Global.System.Data.DataColumn("Ueberlasser_Geburtsdatum", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUeberlasser_Geburtsdatum)
            Me.columnUeberlasser_Strasse = New Global.System.Data.DataColumn("Ueberlasser_Strasse", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUeberlasser_Strasse)
            Me.columnUeberlasser_PLZ = New Global.System.Data.DataColumn("Ueberlasser_PLZ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUeberlasser_PLZ)
            Me.columnUeberlasser_Ort = New Global.System.Data.DataColumn("Ueberlasser_Ort", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUeberlasser_Ort)
            Me.columnUeberlasser_Land = New Global.System.Data.DataColumn("Ueberlasser_Land", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUeberlasser_Land)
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
            Me.columnErwerber_Anrede = New Global.System.Data.DataColumn("Erwerber_Anrede", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnErwerber_Anrede)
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
            Me.columnErwerber_PLZ = New Global.System.Data.DataColumn("Erwerber_PLZ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnErwerber_PLZ)
            Me.columnErwerber_Ort = New Global.System.Data.DataColumn("Erwerber_Ort", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnErwerber_Ort)
            Me.columnErwerber_Land = New Global.System.Data.DataColumn("Erwerber_Land", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnErwerber_Land)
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
            Me.columnBeschossen = New Global.System.Data.DataColumn("Beschossen", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBeschossen)
            Me.columnBeschussamt = New Global.System.Data.DataColumn("Beschussamt", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBeschussamt)
            Me.columnBeschussdatum = New Global.System.Data.DataColumn("Beschussdatum", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBeschussdatum)
            Me.columnMeldebehoerde = New Global.System.Data.DataColumn("Meldebehoerde", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMeldebehoerde)
            Me.columnErstelltAm = New Global.System.Data.DataColumn("ErstelltAm", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnErstelltAm)
            Me.columnGeaendertAm = New Global.System.Data.DataColumn("GeaendertAm", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGeaendertAm)
            Me.columnProtokoll = New Global.System.Data.DataColumn("Protokoll", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProtokoll)
            Me.columnMemo = New Global.System.Data.DataColumn("Memo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMemo)
            Me.columnKategorie = New Global.System.Data.DataColumn("Kategorie", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKategorie)
            Me.columnPulvertyp = New Global.System.Data.DataColumn("Pulvertyp", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPulvertyp)
            Me.columnPulverform = New Global.System.Data.DataColumn("Pulverform", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPulverform)
            Me.columnDifferenzbestKz = New Global.System.Data.DataColumn("DifferenzbestKz", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDifferenzbestKz)
            Me.columnExpr1 = New Global.System.Data.DataColumn("Expr1", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExpr1)
            Me.columnUeberlasser_Firma = New Global.System.Data.DataColumn("Ueberlasser_Firma", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUeberlasser_Firma)
            Me.columnErwerber_Firma = New Global.System.Data.DataColumn("Erwerber_Firma", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnErwerber_Firma)
            Me.columnUeberlasser_Geburtsort = New Global.System.Data.DataColumn("Ueberlasser_Geburtsort", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUeberlasser_Geburtsort)
            Me.columnNWRWaffeID = New Global.System.Data.DataColumn("NWRWaffeID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNWRWaffeID)
            Me.columnErwerber_NWRPersonID = New Global.System.Data.DataColumn("Erwerber_NWRPersonID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnErwerber_NWRPersonID)
            Me.columnErwerber_NWRErlaubnisID = New Global.System.Data.DataColumn("Erwerber_NWRErlaubnisID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnErwerber_NWRErlaubnisID)
            Me.columnUeberlasser_NWRPersonID = New Global.System.Data.DataColumn("Ueberlasser_NWRPersonID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUeberlasser_NWRPersonID)
            Me.columnUeberlasser_NWRErlaubnisID = New Global.System.Data.DataColumn("Ueberlasser_NWRErlaubnisID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUeberlasser_NWRErlaubnisID)
            Me.columnUeberlasser_NWRStaat = New Global.System.Data.DataColumn("Ueberlasser_NWRStaat", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUeberlasser_NWRStaat)
            Me.columnUeberlasser_Postfach = New Global.System.Data.DataColumn("Ueberlasser_Postfach", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUeberlasser_Postfach)
            Me.columnErwerber_Postfach = New Global.System.Data.DataColumn("Erwerber_Postfach", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnErwerber_Postfach)
            Me.columnErwerber_NWRStaat = New Global.System.Data.DataColumn("Erwerber_NWRStaat", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnErwerber_NWRStaat)
            Me.columnNWRHerstellerbezeichnung = New Global.System.Data.DataColumn("NWRHerstellerbezeichnung", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNWRHerstellerbezeichnung)
            Me.columnNWRHerstellerbezeichnungText = New Global.System.Data.DataColumn("NWRHerstellerbezeichnungText", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNWRHerstellerbezeichnungText)
            Me.columnNWRKaliber1 = New Global.System.Data.DataColumn("NWRKaliber1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNWRKaliber1)
            Me.columnNWRKaliber2 = New Global.System.Data.DataColumn("NWRKaliber2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNWRKaliber2)
            Me.columnNWRKaliber3 = New Global.System.Data.DataColumn("NWRKaliber3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNWRKaliber3)
            Me.columnNWRKaliber4 = New Global.System.Data.DataColumn("NWRKaliber4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNWRKaliber4)
            Me.columnNWRModellbezeichnung = New Global.System.Data.DataColumn("NWRModellbezeichnung", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNWRModellbezeichnung)
            Me.columnNWRwaffentechnischeAusfuehrung = New Global.System.Data.DataColumn("NWRwaffentechnischeAusfuehrung", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNWRwaffentechnischeAusfuehrung)
            Me.columnNWRwaffenkategorie = New Global.System.Data.DataColumn("NWRwaffenkategorie", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNWRwaffenkategorie)
            Me.columnNWRwaffentypAnlage1 = New Global.System.Data.DataColumn("NWRwaffentypAnlage1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNWRwaffentypAnlage1)
            Me.columnNWRwaffentypFeingliederung = New Global.System.Data.DataColumn("NWRwaffentypFeingliederung", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNWRwaffentypFeingliederung)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnBuch, Me.columnLfdNr}, true))
            Me.columnBuch.AllowDBNull = false
            Me.columnBuch.MaxLength = 20
            Me.columnLfdNr.AllowDBNull = false
            Me.columnWaffenbezeichnung.MaxLength = 100
            Me.columnWaffennummer.MaxLength = 100
            Me.columnWaffenart.MaxLength = 100
            Me.columnWaffenhersteller.MaxLength = 100
            Me.columnWaffenfabrikat.MaxLength = 100
            Me.columnWaffenkaliber.MaxLength = 100
            Me.columnZustand.MaxLength = 50
            Me.columnWaffenzusaetze.MaxLength = 2147483647
            Me.columnWaffenbemerkung.MaxLength = 2147483647
            Me.columnEingangsbemerkung.MaxLength = 2147483647
            Me.columnAusgangsbemerkung.MaxLength = 2147483647
            Me.columnUeberlasser_Anrede.MaxLength = 15
            Me.columnUeberlasser_Nachname.MaxLength = 100
            Me.columnUeberlasser_Vorname.MaxLength = 100
            Me.columnUeberlasser_Strasse.MaxLength = 100
            Me.columnUeberlasser_PLZ.MaxLength = 10
            Me.columnUeberlasser_Ort.MaxLength = 100
            Me.columnUeberlasser_Land.MaxLength = 100
            Me.columnUeberlasser_EWB.MaxLength = 100
            Me.columnUeberlasser_EWB_Nummer.MaxLength = 50
            Me.columnUeberlasser_EWB_Ausstellungsbehoerde.MaxLength = 100
            Me.columnUeberlasser_EWB_LfdNr.MaxLength = 10
            Me.columnErwerber_Anrede.MaxLength = 15
            Me.columnErwerber_Nachname.MaxLength = 100
            Me.columnErwerber_Vorname.MaxLength = 100
            Me.columnErwerber_Geburtsort.MaxLength = 100
            Me.columnErwerber_Strasse.MaxLength = 100
            Me.columnErwerber_PLZ.MaxLength = 10
            Me.columnErwerber_Ort.MaxLength = 100
            Me.columnErwerber_Land.MaxLength = 100
            Me.columnErwerber_EWB.MaxLength = 100
            Me.columnErwerber_EWB_Nummer.MaxLength = 50
            Me.columnErwerber_EWB_Ausstellungsbehoerde.MaxLength = 100
            Me.columnErwerber_EWB_LfdNr.MaxLength = 10
            Me.columnBeschussamt.MaxLength = 100
            Me.columnMeldebehoerde.MaxLength = 2147483647
            Me.columnProtokoll.MaxLength = 2147483647
            Me.columnMemo.MaxLength = 2147483647
            Me.columnKategorie.MaxLength = 50
            Me.columnPulvertyp.MaxLength = 100
            Me.columnPulverform.MaxLength = 100
            Me.columnUeberlasser_Firma.MaxLength = 100
            Me.columnErwerber_Firma.MaxLength = 100
            Me.columnUeberlasser_Geburtsort.MaxLength = 100
            Me.columnUeberlasser_NWRStaat.MaxLength = 500
            Me.columnUeberlasser_Postfach.MaxLength = 100
            Me.columnErwerber_Postfach.MaxLength = 100
            Me.columnErwerber_NWRStaat.MaxLength = 500
            Me.columnNWRHerstellerbezeichnung.MaxLength = 500
            Me.columnNWRHerstellerbezeichnungText.MaxLength = 50
            Me.columnNWRKaliber1.MaxLength = 500
            Me.columnNWRKaliber2.MaxLength = 500
            Me.columnNWRKaliber3.MaxLength = 500
            Me.columnNWRKaliber4.MaxLength = 500
            Me.columnNWRModellbezeichnung.MaxLength = 30
            Me.columnNWRwaffentechnischeAusfuehrung.MaxLength = 500
            Me.columnNWRwaffenkategorie.MaxLength = 500
            Me.columnNWRwaffentypAnlage1.MaxLength = 500
            Me.columnNWRwaffentypFeingliederung.MaxLength = 500
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function NewEVBEVIOWaHaWaffenbuchRow() As EVBEVIOWaHaWaffenbuchRow
            Return CType(Me.NewRow,EVBEVIOWaHaWaffenbuchRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New EVBEVIOWaHaWaffenbuchRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(EVBEVIOWaHaWaffenbuchRow)
        End Function
        
    End Class
    
End Class
