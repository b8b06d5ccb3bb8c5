Option Strict Off
Option Explicit On

Namespace dsIxsaTorWaffenbuchTableAdapters
    
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Partial Public Class EVBEVIOWaHaWaffenbuchTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As Global.System.Data.SqlClient.SqlDataAdapter
        
        Private _connection As Global.System.Data.SqlClient.SqlConnection
        
        Private _commandCollection() As Global.System.Data.SqlClient.SqlCommand
        
        Private _clearBeforeFill As Boolean
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Friend ReadOnly Property Adapter() As Global.System.Data.SqlClient.SqlDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend ReadOnly Property Connection() As Global.System.Data.SqlClient.SqlConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected ReadOnly Property CommandCollection() As Global.System.Data.SqlClient.SqlCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "EVBEVIOWaHaWaffenbuch"
            tableMapping.ColumnMappings.Add("Buch", "Buch")
            tableMapping.ColumnMappings.Add("LfdNr", "LfdNr")
            tableMapping.ColumnMappings.Add("Waffenbezeichnung", "Waffenbezeichnung")
            tableMapping.ColumnMappings.Add("Waffennummer", "Waffennummer")
            tableMapping.ColumnMappings.Add("Waffenart", "Waffenart")
            tableMapping.ColumnMappings.Add("Waffenhersteller", "Waffenhersteller")
            tableMapping.ColumnMappings.Add("Waffenfabrikat", "Waffenfabrikat")
            tableMapping.ColumnMappings.Add("Waffenkaliber", "Waffenkaliber")
            tableMapping.ColumnMappings.Add("Zustand", "Zustand")
            tableMapping.ColumnMappings.Add("Waffenzusaetze", "Waffenzusaetze")
            tableMapping.ColumnMappings.Add("Waffenbemerkung", "Waffenbemerkung")
            tableMapping.ColumnMappings.Add("Eingangsdatum", "Eingangsdatum")
            tableMapping.ColumnMappings.Add("Eingangsbemerkung", "Eingangsbemerkung")
            tableMapping.ColumnMappings.Add("Ausgangsdatum", "Ausgangsdatum")
            tableMapping.ColumnMappings.Add("Ausgangsbemerkung", "Ausgangsbemerkung")
            tableMapping.ColumnMappings.Add("Ueberlasser_Anrede", "Ueberlasser_Anrede")
            tableMapping.ColumnMappings.Add("Ueberlasser_Nachname", "Ueberlasser_Nachname")
            tableMapping.ColumnMappings.Add("Ueberlasser_Vorname", "Ueberlasser_Vorname")
            tableMapping.ColumnMappings.Add("Ueberlasser_Geburtsdatum", "Ueberlasser_Geburtsdatum")
            tableMapping.ColumnMappings.Add("Ueberlasser_Strasse", "Ueberlasser_Strasse")
            tableMapping.ColumnMappings.Add("Ueberlasser_PLZ", "Ueberlasser_PLZ")
            tableMapping.ColumnMappings.Add("Ueberlasser_Ort", "Ueberlasser_Ort")
            tableMapping.ColumnMappings.Add("Ueberlasser_Land", "Ueberlasser_Land")
            tableMapping.ColumnMappings.Add("Ueberlasser_EWB", "Ueberlasser_EWB")
            tableMapping.ColumnMappings.Add("Ueberlasser_EWB_Nummer", "Ueberlasser_EWB_Nummer")
            tableMapping.ColumnMappings.Add("Ueberlasser_EWB_GueltigVon", "Ueberlasser_EWB_GueltigVon")
            tableMapping.ColumnMappings.Add("Ueberlasser_EWB_GueltigBis", "Ueberlasser_EWB_GueltigBis")
            tableMapping.ColumnMappings.Add("Ueberlasser_EWB_Ausstellungsbehoerde", "Ueberlasser_EWB_Ausstellungsbehoerde")
            tableMapping.ColumnMappings.Add("Ueberlasser_EWB_Ausstellungsdatum", "Ueberlasser_EWB_Ausstellungsdatum")
            tableMapping.ColumnMappings.Add("Ueberlasser_EWB_LfdNr", "Ueberlasser_EWB_LfdNr")
            tableMapping.ColumnMappings.Add("Erwerber_Anrede", "Erwerber_Anrede")
            tableMapping.ColumnMappings.Add("Erwerber_Nachname", "Erwerber_Nachname")
            tableMapping.ColumnMappings.Add("Erwerber_Vorname", "Erwerber_Vorname")
            tableMapping.ColumnMappings.Add("Erwerber_Geburtsdatum", "Erwerber_Geburtsdatum")
            tableMapping.ColumnMappings.Add("Erwerber_Geburtsort", "Erwerber_Geburtsort")
            tableMapping.ColumnMappings.Add("Erwerber_Strasse", "Erwerber_Strasse")
            tableMapping.ColumnMappings.Add("Erwerber_PLZ", "Erwerber_PLZ")
            tableMapping.ColumnMappings.Add("Erwerber_Ort", "Erwerber_Ort")
            tableMapping.ColumnMappings.Add("Erwerber_Land", "Erwerber_Land")
            tableMapping.ColumnMappings.Add("Erwerber_EWB", "Erwerber_EWB")
            tableMapping.ColumnMappings.Add("Erwerber_EWB_Nummer", "Erwerber_EWB_Nummer")
            tableMapping.ColumnMappings.Add("Erwerber_EWB_GueltigVon", "Erwerber_EWB_GueltigVon")
            tableMapping.ColumnMappings.Add("Erwerber_EWB_GueltigBis", "Erwerber_EWB_GueltigBis")
            tableMapping.ColumnMappings.Add("Erwerber_EWB_Ausstellungsbehoerde", "Erwerber_EWB_Ausstellungsbehoerde")
            tableMapping.ColumnMappings.Add("Erwerber_EWB_Ausstellungsdatum", "Erwerber_EWB_Ausstellungsdatum")
            tableMapping.ColumnMappings.Add("Erwerber_EWB_LfdNr", "Erwerber_EWB_LfdNr")
            tableMapping.ColumnMappings.Add("Beschossen", "Beschossen")
            tableMapping.ColumnMappings.Add("Beschussamt", "Beschussamt")
            tableMapping.ColumnMappings.Add("Beschussdatum", "Beschussdatum")
            tableMapping.ColumnMappings.Add("Meldebehoerde", "Meldebehoerde")
            tableMapping.ColumnMappings.Add("ErstelltAm", "ErstelltAm")
            tableMapping.ColumnMappings.Add("GeaendertAm", "GeaendertAm")
            tableMapping.ColumnMappings.Add("Protokoll", "Protokoll")
            tableMapping.ColumnMappings.Add("Memo", "Memo")
            tableMapping.ColumnMappings.Add("Kategorie", "Kategorie")
            tableMapping.ColumnMappings.Add("Pulvertyp", "Pulvertyp")
            tableMapping.ColumnMappings.Add("Pulverform", "Pulverform")
            tableMapping.ColumnMappings.Add("DifferenzbestKz", "DifferenzbestKz")
            tableMapping.ColumnMappings.Add("Expr1", "Expr1")
            tableMapping.ColumnMappings.Add("Ueberlasser_Firma", "Ueberlasser_Firma")
            tableMapping.ColumnMappings.Add("Erwerber_Firma", "Erwerber_Firma")
            tableMapping.ColumnMappings.Add("Ueberlasser_Geburtsort", "Ueberlasser_Geburtsort")
            tableMapping.ColumnMappings.Add("NWRWaffeID", "NWRWaffeID")
            tableMapping.ColumnMappings.Add("Erwerber_NWRPersonID", "Erwerber_NWRPersonID")
            tableMapping.ColumnMappings.Add("Erwerber_NWRErlaubnisID", "Erwerber_NWRErlaubnisID")
            tableMapping.ColumnMappings.Add("Ueberlasser_NWRPersonID", "Ueberlasser_NWRPersonID")
            tableMapping.ColumnMappings.Add("Ueberlasser_NWRErlaubnisID", "Ueberlasser_NWRErlaubnisID")
            tableMapping.ColumnMappings.Add("Ueberlasser_NWRStaat", "Ueberlasser_NWRStaat")
            tableMapping.ColumnMappings.Add("Ueberlasser_Postfach", "Ueberlasser_Postfach")
            tableMapping.ColumnMappings.Add("Erwerber_Postfach", "Erwerber_Postfach")
            tableMapping.ColumnMappings.Add("Erwerber_NWRStaat", "Erwerber_NWRStaat")
            tableMapping.ColumnMappings.Add("NWRHerstellerbezeichnung", "NWRHerstellerbezeichnung")
            tableMapping.ColumnMappings.Add("NWRHerstellerbezeichnungText", "NWRHerstellerbezeichnungText")
            tableMapping.ColumnMappings.Add("NWRKaliber1", "NWRKaliber1")
            tableMapping.ColumnMappings.Add("NWRKaliber2", "NWRKaliber2")
            tableMapping.ColumnMappings.Add("NWRKaliber3", "NWRKaliber3")
            tableMapping.ColumnMappings.Add("NWRKaliber4", "NWRKaliber4")
            tableMapping.ColumnMappings.Add("NWRModellbezeichnung", "NWRModellbezeichnung")
            tableMapping.ColumnMappings.Add("NWRwaffentechnischeAusfuehrung", "NWRwaffentechnischeAusfuehrung")
            tableMapping.ColumnMappings.Add("NWRwaffenkategorie", "NWRwaffenkategorie")
            tableMapping.ColumnMappings.Add("NWRwaffentypAnlage1", "NWRwaffentypAnlage1")
            tableMapping.ColumnMappings.Add("NWRwaffentypFeingliederung", "NWRwaffentypFeingliederung")
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.InsertCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO [dbo].[EVBEVIOWaHaWaffenbuch] ([Buch], [LfdNr], [Waffenbezeichnung],"& _ 
                " [Waffennummer], [Waffenart], [Waffenhersteller], [Waffenfabrikat], [Waffenkalib"& _ 
                "er], [Zustand], [Waffenzusaetze], [Waffenbemerkung], [Eingangsdatum], [Eingangsb"& _ 
                "emerkung], [Ausgangsdatum], [Ausgangsbemerkung], [Ueberlasser_Anrede], [Ueberlas"& _ 
                "ser_Nachname], [Ueberlasser_Vorname], [Ueberlasser_Geburtsdatum], [Ueberlasser_S"& _ 
                "trasse], [Ueberlasser_PLZ], [Ueberlasser_Ort], [Ueberlasser_Land], [Ueberlasser_"& _ 
                "EWB], [Ueberlasser_EWB_Nummer], [Ueberlasser_EWB_GueltigVon], [Ueberlasser_EWB_G"& _ 
                "ueltigBis], [Ueberlasser_EWB_Ausstellungsbehoerde], [Ueberlasser_EWB_Ausstellung"& _ 
                "sdatum], [Ueberlasser_EWB_LfdNr], [Erwerber_Anrede], [Erwerber_Nachname], [Erwer"& _ 
                "ber_Vorname], [Erwerber_Geburtsdatum], [Erwerber_Geburtsort], [Erwerber_Strasse]"& _ 
                ", [Erwerber_PLZ], [Erwerber_Ort], [Erwerber_Land], [Erwerber_EWB], [Erwerber_EWB"& _ 
                "_Nummer], [Erwerber_EWB_GueltigVon], [Erwerber_EWB_GueltigBis], [Erwerber_EWB_Au"& _ 
                "sstellungsbehoerde], [Erwerber_EWB_Ausstellungsdatum], [Erwerber_EWB_LfdNr], [Be"& _ 
                "schossen], [Beschussamt], [Beschussdatum], [Meldebehoerde], [ErstelltAm], [Geaen"& _ 
                "dertAm], [Protokoll], [Memo], [Kategorie], [Pulvertyp], [Pulverform], [Differenz"& _ 
                "bestKz], [Ueberlasser_Firma], [Erwerber_Firma], [Ueberlasser_Geburtsort], [Ueber"& _ 
                "lasser_NWRPersonID], [Ueberlasser_NWRErlaubnisID], [Erwerber_NWRPersonID], [Erwe"& _ 
                "rber_NWRErlaubnisID], [NWRWaffeID], [Ueberlasser_NWRStaat], [Ueberlasser_Postfac"& _ 
                "h], [Erwerber_Postfach], [Erwerber_NWRStaat], [NWRHerstellerbezeichnung], [NWRHe"& _ 
                "rstellerbezeichnungText], [NWRKaliber1], [NWRKaliber2], [NWRKaliber3], [NWRKalib"& _ 
                "er4], [NWRModellbezeichnung], [NWRwaffentechnischeAusfuehrung], [NWRwaffenkatego"& _ 
                "rie], [NWRwaffentypAnlage1], [NWRwaffentypFeingliederung]) VALUES (@Buch, @LfdNr"& _ 
                ", @Waffenbezeichnung, @Waffennummer, @Waffenart, @Waffenhersteller, @Waffenfabri"& _ 
                "kat, @Waffenkaliber, @Zustand, @Waffenzusaetze, @Waffenbemerkung, @Eingangsdatum"& _ 
                ", @Eingangsbemerkung, @Ausgangsdatum, @Ausgangsbemerkung, @Ueberlasser_Anrede, @"& _ 
                "Ueberlasser_Nachname, @Ueberlasser_Vorname, @Ueberlasser_Geburtsdatum, @Ueberlas"& _ 
                "ser_Strasse, @Ueberlasser_PLZ, @Ueberlasser_Ort, @Ueberlasser_Land, @Ueberlasser"& _ 
                "_EWB, @Ueberlasser_EWB_Nummer, @Ueberlasser_EWB_GueltigVon, @Ueberlasser_EWB_Gue"& _ 
                "ltigBis, @Ueberlasser_EWB_Ausstellungsbehoerde, @Ueberlasser_EWB_Ausstellungsdat"& _ 
                "um, @Ueberlasser_EWB_LfdNr, @Erwerber_Anrede, @Erwerber_Nachname, @Erwerber_Vorn"& _ 
                "ame, @Erwerber_Geburtsdatum, @Erwerber_Geburtsort, @Erwerber_Strasse, @Erwerber_"& _ 
                "PLZ, @Erwerber_Ort, @Erwerber_Land, @Erwerber_EWB, @Erwerber_EWB_Nummer, @Erwerb"& _ 
                "er_EWB_GueltigVon, @Erwerber_EWB_GueltigBis, @Erwerber_EWB_Ausstellungsbehoerde,"& _ 
                " @Erwerber_EWB_Ausstellungsdatum, @Erwerber_EWB_LfdNr, @Beschossen, @Beschussamt"& _ 
                ", @Beschussdatum, @Meldebehoerde, @ErstelltAm, @GeaendertAm, @Protokoll, @Memo, "& _ 
                "@Kategorie, @Pulvertyp, @Pulverform, @DifferenzbestKz, @Ueberlasser_Firma, @Erwe"& _ 
                "rber_Firma, @Ueberlasser_Geburtsort, @Ueberlasser_NWRPersonID, @Ueberlasser_NWRE"& _ 
                "rlaubnisID, @Erwerber_NWRPersonID, @Erwerber_NWRErlaubnisID, @NWRWaffeID, @Ueber"& _ 
                "lasser_NWRStaat, @Ueberlasser_Postfach, @Erwerber_Postfach, @Erwerber_NWRStaat, "& _ 
                "@NWRHerstellerbezeichnung, @NWRHerstellerbezeichnungText, @NWRKaliber1, @NWRKali"& _ 
                "ber2, @NWRKaliber3, @NWRKaliber4, @NWRModellbezeichnung, @NWRwaffentechnischeAus"& _ 
                "fuehrung, @NWRwaffenkategorie, @NWRwaffentypAnlage1, @NWRwaffentypFeingliederung"& _ 
                ");"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"SELECT Buch, LfdNr, Waffenbezeichnung, Waffennummer, Waffenart, Waffenherste"& _ 
                "ller, Waffenfabrikat, Waffenkaliber, Zustand, Waffenzusaetze, Waffenbemerkung, E"& _ 
                "ingangsdatum, Eingangsbemerkung, Ausgangsdatum, Ausgangsbemerkung, Ueberlasser_A"& _ 
                "nrede, Ueberlasser_Nachname, Ueberlasser_Vorname, Ueberlasser_Geburtsdatum, Uebe"& _ 
                "rlasser_Strasse, Ueberlasser_PLZ, Ueberlasser_Ort, Ueberlasser_Land, Ueberlasser"& _ 
                "_EWB, Ueberlasser_EWB_Nummer, Ueberlasser_EWB_GueltigVon, Ueberlasser_EWB_Guelti"& _ 
                "gBis, Ueberlasser_EWB_Ausstellungsbehoerde, Ueberlasser_EWB_Ausstellungsdatum, U"& _ 
                "eberlasser_EWB_LfdNr, Erwerber_Anrede, Erwerber_Nachname, Erwerber_Vorname, Erwe"& _ 
                "rber_Geburtsdatum, Erwerber_Geburtsort, Erwerber_Strasse, Erwerber_PLZ, Erwerber"& _ 
                "_Ort, Erwerber_Land, Erwerber_EWB, Erwerber_EWB_Nummer, Erwerber_EWB_GueltigVon,"& _ 
                " Erwerber_EWB_GueltigBis, Erwerber_EWB_Ausstellungsbehoerde, Erwerber_EWB_Ausste"& _ 
                "llungsdatum, Erwerber_EWB_LfdNr, Beschossen, Beschussamt, Beschussdatum, Meldebe"& _ 
                "hoerde, ErstelltAm, GeaendertAm, Protokoll, Memo, Kategorie, Pulvertyp, Pulverfo"& _ 
                "rm, DifferenzbestKz, Ueberlasser_Firma, Erwerber_Firma, Ueberlasser_Geburtsort, "& _ 
                "Ueberlasser_NWRPersonID, Ueberlasser_NWRErlaubnisID, Erwerber_NWRPersonID, Erwer"& _ 
                "ber_NWRErlaubnisID, NWRWaffeID, Ueberlasser_NWRStaat, Ueberlasser_Postfach, Erwe"& _ 
                "rber_Postfach, Erwerber_NWRStaat, NWRHerstellerbezeichnung, NWRHerstellerbezeich"& _ 
                "nungText, NWRKaliber1, NWRKaliber2, NWRKaliber3, NWRKaliber4, NWRModellbezeichnu"& _ 
                "ng, NWRwaffentechnischeAusfuehrung, NWRwaffenkategorie, NWRwaffentypAnlage1, NWR"& _ 
                "waffentypFeingliederung FROM EVBEVIOWaHaWaffenbuch WHERE (Buch = @Buch) AND (Lfd"& _ 
                "Nr = @LfdNr)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Buch", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Buch", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@LfdNr", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "LfdNr", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Waffenbezeichnung", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Waffenbezeichnung", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Waffennummer", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Waffennummer", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Waffenart", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Waffenart", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Waffenhersteller", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Waffenhersteller", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Waffenfabrikat", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Waffenfabrikat", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Waffenkaliber", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Waffenkaliber", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Zustand", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Zustand", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Waffenzusaetze", Global.System.Data.SqlDbType.Text, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Waffenzusaetze", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Waffenbemerkung", Global.System.Data.SqlDbType.Text, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Waffenbemerkung", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Eingangsdatum", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Eingangsdatum", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Eingangsbemerkung", Global.System.Data.SqlDbType.Text, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Eingangsbemerkung", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ausgangsdatum", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ausgangsdatum", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ausgangsbemerkung", Global.System.Data.SqlDbType.Text, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ausgangsbemerkung", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ueberlasser_Anrede", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ueberlasser_Anrede", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ueberlasser_Nachname", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ueberlasser_Nachname", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ueberlasser_Vorname", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ueberlasser_Vorname", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ueberlasser_Geburtsdatum", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ueberlasser_Geburtsdatum", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Expr1", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Expr1", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ueberlasser_Strasse", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ueberlasser_Strasse", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ueberlasser_PLZ", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ueberlasser_PLZ", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ueberlasser_Ort", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ueberlasser_Ort", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ueberlasser_Land", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ueberlasser_Land", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ueberlasser_EWB", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ueberlasser_EWB", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ueberlasser_EWB_Nummer", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ueberlasser_EWB_Nummer", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ueberlasser_EWB_GueltigVon", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ueberlasser_EWB_GueltigVon", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ueberlasser_EWB_GueltigBis", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ueberlasser_EWB_GueltigBis", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ueberlasser_EWB_Ausstellungsbehoerde", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ueberlasser_EWB_Ausstellungsbehoerde", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ueberlasser_EWB_Ausstellungsdatum", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ueberlasser_EWB_Ausstellungsdatum", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ueberlasser_EWB_LfdNr", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ueberlasser_EWB_LfdNr", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Erwerber_Anrede", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Erwerber_Anrede", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Erwerber_Nachname", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Erwerber_Nachname", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Erwerber_Vorname", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Erwerber_Vorname", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Erwerber_Geburtsdatum", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Erwerber_Geburtsdatum", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Erwerber_Geburtsort", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Erwerber_Geburtsort", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Erwerber_Strasse", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Erwerber_Strasse", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Erwerber_PLZ", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Erwerber_PLZ", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Erwerber_Ort", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Erwerber_Ort", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Erwerber_Land", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Erwerber_Land", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Erwerber_EWB", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Erwerber_EWB", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Erwerber_EWB_Nummer", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Erwerber_EWB_Nummer", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Erwerber_EWB_GueltigVon", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Erwerber_EWB_GueltigVon", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Erwerber_EWB_GueltigBis", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Erwerber_EWB_GueltigBis", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Erwerber_EWB_Ausstellungsbehoerde", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Erwerber_EWB_Ausstellungsbehoerde", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Erwerber_EWB_Ausstellungsdatum", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Erwerber_EWB_Ausstellungsdatum", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Erwerber_EWB_LfdNr", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Erwerber_EWB_LfdNr", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Beschossen", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Beschossen", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Beschussamt", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Beschussamt", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Beschussdatum", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Beschussdatum", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Meldebehoerde", Global.System.Data.SqlDbType.Text, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Meldebehoerde", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ErstelltAm", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ErstelltAm", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@GeaendertAm", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "GeaendertAm", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Protokoll", Global.System.Data.SqlDbType.Text, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Protokoll", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Memo", Global.System.Data.SqlDbType.Text, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Memo", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Kategorie", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Kategorie", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Pulvertyp", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Pulvertyp", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Pulverform", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Pulverform", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@DifferenzbestKz", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "DifferenzbestKz", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ueberlasser_Firma", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ueberlasser_Firma", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Erwerber_Firma", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Erwerber_Firma", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ueberlasser_Geburtsort", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ueberlasser_Geburtsort", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ueberlasser_NWRPersonID", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ueberlasser_NWRPersonID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ueberlasser_NWRErlaubnisID", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ueberlasser_NWRErlaubnisID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Erwerber_NWRPersonID", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Erwerber_NWRPersonID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Erwerber_NWRErlaubnisID", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Erwerber_NWRErlaubnisID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@NWRWaffeID", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "NWRWaffeID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ueberlasser_NWRStaat", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ueberlasser_NWRStaat", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ueberlasser_Postfach", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ueberlasser_Postfach", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Erwerber_Postfach", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Erwerber_Postfach", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Erwerber_NWRStaat", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Erwerber_NWRStaat", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@NWRHerstellerbezeichnung", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "NWRHerstellerbezeichnung", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@NWRHerstellerbezeichnungText", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "NWRHerstellerbezeichnungText", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@NWRKaliber1", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "NWRKaliber1", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@NWRKaliber2", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "NWRKaliber2", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@NWRKaliber3", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "NWRKaliber3", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@NWRKaliber4", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "NWRKaliber4", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@NWRModellbezeichnung", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "NWRModellbezeichnung", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@NWRwaffentechnischeAusfuehrung", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "NWRwaffentechnischeAusfuehrung", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@NWRwaffenkategorie", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "NWRwaffenkategorie", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@NWRwaffentypAnlage1", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "NWRwaffentypAnlage1", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@NWRwaffentypFeingliederung", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "NWRwaffentypFeingliederung", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE [dbo].[EVBEVIOWaHaWaffenbuch] SET [Buch] = @Buch, [LfdNr] = @LfdNr, [Waff"& _ 
                "enbezeichnung] = @Waffenbezeichnung, [Waffennummer] = @Waffennummer, [Waffenart]"& _ 
                " = @Waffenart, [Waffenhersteller] = @Waffenhersteller, [Waffenfabrikat] = @Waffe"& _ 
                "nfabrikat, [Waffenkaliber] = @Waffenkaliber, [Zustand] = @Zustand, [Waffenzusaet"& _ 
                "ze] = @Waffenzusaetze, [Waffenbemerkung] = @Waffenbemerkung, [Eingangsdatum] = @"& _ 
                "Eingangsdatum, [Eingangsbemerkung] = @Eingangsbemerkung, [Ausgangsdatum] = @Ausg"& _ 
                "angsdatum, [Ausgangsbemerkung] = @Ausgangsbemerkung, [Ueberlasser_Anrede] = @Ueb"& _ 
                "erlasser_Anrede, [Ueberlasser_Nachname] = @Ueberlasser_Nachname, [Ueberlasser_Vo"& _ 
                "rname] = @Ueberlasser_Vorname, [Ueberlasser_Geburtsdatum] = @Ueberlasser_Geburts"& _ 
                "datum, [Ueberlasser_Strasse] = @Ueberlasser_Strasse, [Ueberlasser_PLZ] = @Ueberl"& _ 
                "asser_PLZ, [Ueberlasser_Ort] = @Ueberlasser_Ort, [Ueberlasser_Land] = @Ueberlass"& _ 
                "er_Land, [Ueberlasser_EWB] = @Ueberlasser_EWB, [Ueberlasser_EWB_Nummer] = @Ueber"& _ 
                "lasser_EWB_Nummer, [Ueberlasser_EWB_GueltigVon] = @Ueberlasser_EWB_GueltigVon, ["& _ 
                "Ueberlasser_EWB_GueltigBis] = @Ueberlasser_EWB_GueltigBis, [Ueberlasser_EWB_Auss"& _ 
                "tellungsbehoerde] = @Ueberlasser_EWB_Ausstellungsbehoerde, [Ueberlasser_EWB_Auss"& _ 
                "tellungsdatum] = @Ueberlasser_EWB_Ausstellungsdatum, [Ueberlasser_EWB_LfdNr] = @"& _ 
                "Ueberlasser_EWB_LfdNr, [Erwerber_Anrede] = @Erwerber_Anrede, [Erwerber_Nachname]"& _ 
                " = @Erwerber_Nachname, [Erwerber_Vorname] = @Erwerber_Vorname, [Erwerber_Geburts"& _ 
                "datum] = @Erwerber_Geburtsdatum, [Erwerber_Geburtsort] = @Erwerber_Geburtsort, ["& _ 
                "Erwerber_Strasse] = @Erwerber_Strasse, [Erwerber_PLZ] = @Erwerber_PLZ, [Erwerber"& _ 
                "_Ort] = @Erwerber_Ort, [Erwerber_Land] = @Erwerber_Land, [Erwerber_EWB] = @Erwer"& _ 
                "ber_EWB, [Erwerber_EWB_Nummer] = @Erwerber_EWB_Nummer, [Erwerber_EWB_GueltigVon]"& _ 
                " = @Erwerber_EWB_GueltigVon, [Erwerber_EWB_GueltigBis] = @Erwerber_EWB_GueltigBi"& _ 
                "s, [Erwerber_EWB_Ausstellungsbehoerde] = @Erwerber_EWB_Ausstellungsbehoerde, [Er"& _ 
                "werber_EWB_Ausstellungsdatum] = @Erwerber_EWB_Ausstellungsdatum, [Erwerber_EWB_L"& _ 
                "fdNr] = @Erwerber_EWB_LfdNr, [Beschossen] = @Beschossen, [Beschussamt] = @Beschu"& _ 
                "ssamt, [Beschussdatum] = @Beschussdatum, [Meldebehoerde] = @Meldebehoerde, [Erst"& _ 
                "elltAm] = @ErstelltAm, [GeaendertAm] = @GeaendertAm, [Protokoll] = @Protokoll, ["& _ 
                "Memo] = @Memo, [Kategorie] = @Kategorie, [Pulvertyp] = @Pulvertyp, [Pulverform] "& _ 
                "= @Pulverform, [DifferenzbestKz] = @DifferenzbestKz, [Ueberlasser_Firma] = @Uebe"& _ 
                "rlasser_Firma, [Erwerber_Firma] = @Erwerber_Firma, [Ueberlasser_Geburtsort] = @U"& _ 
                "eberlasser_Geburtsort, [Ueberlasser_NWRPersonID] = @Ueberlasser_NWRPersonID, [Ue"& _ 
                "berlasser_NWRErlaubnisID] = @Ueberlasser_NWRErlaubnisID, [Erwerber_NWRPersonID] "& _ 
                "= @Erwerber_NWRPersonID, [Erwerber_NWRErlaubnisID] = @Erwerber_NWRErlaubnisID, ["& _ 
                "NWRWaffeID] = @NWRWaffeID, [Ueberlasser_NWRStaat] = @Ueberlasser_NWRStaat, [Uebe"& _ 
                "rlasser_Postfach] = @Ueberlasser_Postfach, [Erwerber_Postfach] = @Erwerber_Postf"& _ 
                "ach, [Erwerber_NWRStaat] = @Erwerber_NWRStaat, [NWRHerstellerbezeichnung] = @NWR"& _ 
                "Herstellerbezeichnung, [NWRHerstellerbezeichnungText] = @NWRHerstellerbezeichnun"& _ 
                "gText, [NWRKaliber1] = @NWRKaliber1, [NWRKaliber2] = @NWRKaliber2, [NWRKaliber3]"& _ 
                " = @NWRKaliber3, [NWRKaliber4] = @NWRKaliber4, [NWRModellbezeichnung] = @NWRMode"& _ 
                "llbezeichnung, [NWRwaffentechnischeAusfuehrung] = @NWRwaffentechnischeAusfuehrun"& _ 
                "g, [NWRwaffenkategorie] = @NWRwaffenkategorie, [NWRwaffentypAnlage1] = @NWRwaffe"& _ 
                "ntypAnlage1, [NWRwaffentypFeingliederung] = @NWRwaffentypFeingliederung WHERE (("& _ 
                "[Buch] = @Original_Buch) AND ([LfdNr] = @Original_LfdNr) AND ((@IsNull_Waffenbez"& _ 
                "eichnung = 1 AND [Waffenbezeichnung] IS NULL) OR ([Waffenbezeichnung] = @Origina"& _ 
                "l_Waffenbezeichnung)) AND ((@IsNull_Waffennummer = 1 AND [Waffennummer] IS NULL)"& _ 
                " OR ([Waffennummer] = @Original_Waffennummer)) AND ((@IsNull_Waffenart = 1 AND ["& _ 
                "Waffenart] IS NULL) OR ([Waffenart] = @Original_Waffenart)) AND ((@IsNull_Waffen"& _ 
                "hersteller = 1 AND [Waffenhersteller] IS NULL) OR ([Waffenhersteller] = @Origina"& _ 
                "l_Waffenhersteller)) AND ((@IsNull_Waffenfabrikat = 1 AND [Waffenfabrikat] IS NU"& _ 
                "LL) OR ([Waffenfabrikat] = @Original_Waffenfabrikat)) AND ((@IsNull_Waffenkalibe"& _ 
                "r = 1 AND [Waffenkaliber] IS NULL) OR ([Waffenkaliber] = @Original_Waffenkaliber"& _ 
                ")) AND ((@IsNull_Zustand = 1 AND [Zustand] IS NULL) OR ([Zustand] = @Original_Zu"& _ 
                "stand)) AND ((@IsNull_Eingangsdatum = 1 AND [Eingangsdatum] IS NULL) OR ([Eingan"& _ 
                "gsdatum] = @Original_Eingangsdatum)) AND ((@IsNull_Ausgangsdatum = 1 AND [Ausgan"& _ 
                "gsdatum] IS NULL) OR ([Ausgangsdatum] = @Original_Ausgangsdatum)) AND ((@IsNull_"& _ 
                "Ueberlasser_Anrede = 1 AND [Ueberlasser_Anrede] IS NULL) OR ([Ueberlasser_Anrede"& _ 
                "] = @Original_Ueberlasser_Anrede)) AND ((@IsNull_Ueberlasser_Nachname = 1 AND [U"& _ 
                "eberlasser_Nachname] IS NULL) OR ([Ueberlasser_Nachname] = @Original_Ueberlasser"& _ 
                "_Nachname)) AND ((@IsNull_Ueberlasser_Vorname = 1 AND [Ueberlasser_Vorname] IS N"& _ 
                "ULL) OR ([Ueberlasser_Vorname] = @Original_Ueberlasser_Vorname)) AND ((@IsNull_U"& _ 
                "eberlasser_Geburtsdatum = 1 AND [Ueberlasser_Geburtsdatum] IS NULL) OR ([Ueberla"& _ 
                "sser_Geburtsdatum] = @Original_Ueberlasser_Geburtsdatum)) AND ((@IsNull_Ueberlas"& _ 
                "ser_Strasse = 1 AND [Ueberlasser_Strasse] IS NULL) OR ([Ueberlasser_Strasse] = @"& _ 
                "Original_Ueberlasser_Strasse)) AND ((@IsNull_Ueberlasser_PLZ = 1 AND [Ueberlasse"& _ 
                "r_PLZ] IS NULL) OR ([Ueberlasser_PLZ] = @Original_Ueberlasser_PLZ)) AND ((@IsNul"& _ 
                "l_Ueberlasser_Ort = 1 AND [Ueberlasser_Ort] IS NULL) OR ([Ueberlasser_Ort] = @Or"& _ 
                "iginal_Ueberlasser_Ort)) AND ((@IsNull_Ueberlasser_Land = 1 AND [Ueberlasser_Lan"& _ 
                "d] IS NULL) OR ([Ueberlasser_Land] = @Original_Ueberlasser_Land)) AND ((@IsNull_"& _ 
                "Ueberlasser_EWB = 1 AND [Ueberlasser_EWB] IS NULL) OR ([Ueberlasser_EWB] = @Orig"& _ 
                "inal_Ueberlasser_EWB)) AND ((@IsNull_Ueberlasser_EWB_Nummer = 1 AND [Ueberlasser"& _ 
                "_EWB_Nummer] IS NULL) OR ([Ueberlasser_EWB_Nummer] = @Original_Ueberlasser_EWB_N"& _ 
                "ummer)) AND ((@IsNull_Ueberlasser_EWB_GueltigVon = 1 AND [Ueberlasser_EWB_Guelti"& _ 
                "gVon] IS NULL) OR ([Ueberlasser_EWB_GueltigVon] = @Original_Ueberlasser_EWB_Guel"& _ 
                "tigVon)) AND ((@IsNull_Ueberlasser_EWB_GueltigBis = 1 AND [Ueberlasser_EWB_Guelt"& _ 
                "igBis] IS NULL) OR ([Ueberlasser_EWB_GueltigBis] = @Original_Ueberlasser_EWB_Gue"& _ 
                "ltigBis)) AND ((@IsNull_Ueberlasser_EWB_Ausstellungsbehoerde = 1 AND [Ueberlasse"& _ 
                "r_EWB_Ausstellungsbehoerde] IS NULL) OR ([Ueberlasser_EWB_Ausstellungsbehoerde] "& _ 
                "= @Original_Ueberlasser_EWB_Ausstellungsbehoerde)) AND ((@IsNull_Ueberlasser_EWB"& _ 
                "_Ausstellungsdatum = 1 AND [Ueberlasser_EWB_Ausstellungsdatum] IS NULL) OR ([Ueb"& _ 
                "erlasser_EWB_Ausstellungsdatum] = @Original_Ueberlasser_EWB_Ausstellungsdatum)) "& _ 
                "AND ((@IsNull_Ueberlasser_EWB_LfdNr = 1 AND [Ueberlasser_EWB_LfdNr] IS NULL) OR "& _ 
                "([Ueberlasser_EWB_LfdNr] = @Original_Ueberlasser_EWB_LfdNr)) AND ((@IsNull_Erwer"& _ 
                "ber_Anrede = 1 AND [Erwerber_Anrede] IS NULL) OR ([Erwerber_Anrede] = @Original_"& _ 
                "Erwerber_Anrede)) AND ((@IsNull_Erwerber_Nachname = 1 AND [Erwerber_Nachname] IS"& _ 
                " NULL) OR ([Erwerber_Nachname] = @Original_Erwerber_Nachname)) AND ((@IsNull_Erw"& _ 
                "erber_Vorname = 1 AND [Erwerber_Vorname] IS NULL) OR ([Erwerber_Vorname] = @Orig"& _ 
                "inal_Erwerber_Vorname)) AND ((@IsNull_Erwerber_Geburtsdatum = 1 AND [Erwerber_Ge"& _ 
                "burtsdatum] IS NULL) OR ([Erwerber_Geburtsdatum] = @Original_Erwerber_Geburtsdat"& _ 
                "um)) AND ((@IsNull_Erwerber_Geburtsort = 1 AND [Erwerber_Geburtsort] IS NULL) OR"& _ 
                " ([Erwerber_Geburtsort] = @Original_Erwerber_Geburtsort)) AND ((@IsNull_Erwerber"& _ 
                "_Strasse = 1 AND [Erwerber_Strasse] IS NULL) OR ([Erwerber_Strasse] = @Original_"& _ 
                "Erwerber_Strasse)) AND ((@IsNull_Erwerber_PLZ = 1 AND [Erwerber_PLZ] IS NULL) OR"& _ 
                " ([Erwerber_PLZ] = @Original_Erwerber_PLZ)) AND ((@IsNull_Erwerber_Ort = 1 AND ["& _ 
                "Erwerber_Ort] IS NULL) OR ([Erwerber_Ort] = @Original_Erwerber_Ort)) AND ((@IsNu"& _ 
                "ll_Erwerber_Land = 1 AND [Erwerber_Land] IS NULL) OR ([Erwerber_Land] = @Origina"& _ 
                "l_Erwerber_Land)) AND ((@IsNull_Erwerber_EWB = 1 AND [Erwerber_EWB] IS NULL) OR "& _ 
                "([Erwerber_EWB] = @Original_Erwerber_EWB)) AND ((@IsNull_Erwerber_EWB_Nummer = 1"& _ 
                " AND [Erwerber_EWB_Nummer] IS NULL) OR ([Erwerber_EWB_Nummer] = @Original_Erwerb"& _ 
                "er_EWB_Nummer)) AND ((@IsNull_Erwerber_EWB_GueltigVon = 1 AND [Erwerber_EWB_Guel"& _ 
                "tigVon] IS NULL) OR ([Erwerber_EWB_GueltigVon] = @Original_Erwerber_EWB_GueltigV"& _ 
                "on)) AND ((@IsNull_Erwerber_EWB_GueltigBis = 1 AND [Erwerber_EWB_GueltigBis] IS "& _ 
                "NULL) OR ([Erwerber_EWB_GueltigBis] = @Original_Erwerber_EWB_GueltigBis)) AND (("& _ 
                "@IsNull_Erwerber_EWB_Ausstellungsbehoerde = 1 AND [Erwerber_EWB_Ausstellungsbeho"& _ 
                "erde] IS NULL) OR ([Erwerber_EWB_Ausstellungsbehoerde] = @Original_Erwerber_EWB_"& _ 
                "Ausstellungsbehoerde)) AND ((@IsNull_Erwerber_EWB_Ausstellungsdatum = 1 AND [Erw"& _ 
                "erber_EWB_Ausstellungsdatum] IS NULL) OR ([Erwerber_EWB_Ausstellungsdatum] = @Or"& _ 
                "iginal_Erwerber_EWB_Ausstellungsdatum)) AND ((@IsNull_Erwerber_EWB_LfdNr = 1 AND"& _ 
                " [Erwerber_EWB_LfdNr] IS NULL) OR ([Erwerber_EWB_LfdNr] = @Original_Erwerber_EWB"& _ 
                "_LfdNr)) AND ((@IsNull_Beschossen = 1 AND [Beschossen] IS NULL) OR ([Beschossen]"& _ 
                " = @Original_Beschossen)) AND ((@IsNull_Beschussamt = 1 AND [Beschussamt] IS NUL"& _ 
                "L) OR ([Beschussamt] = @Original_Beschussamt)) AND ((@IsNull_Beschussdatum = 1 A"& _ 
                "ND [Beschussdatum] IS NULL) OR ([Beschussdatum] = @Original_Beschussdatum)) AND "& _ 
                "((@IsNull_ErstelltAm = 1 AND [ErstelltAm] IS NULL) OR ([ErstelltAm] = @Original_"& _ 
                "ErstelltAm)) AND ((@IsNull_GeaendertAm = 1 AND [GeaendertAm] IS NULL) OR ([Geaen"& _ 
                "dertAm] = @Original_GeaendertAm)) AND ((@IsNull_Kategorie = 1 AND [Kategorie] IS"& _ 
                " NULL) OR ([Kategorie] = @Original_Kategorie)) AND ((@IsNull_Pulvertyp = 1 AND ["& _ 
                "Pulvertyp] IS NULL) OR ([Pulvertyp] = @Original_Pulvertyp)) AND ((@IsNull_Pulver"& _ 
                "form = 1 AND [Pulverform] IS NULL) OR ([Pulverform] = @Original_Pulverform)) AND"& _ 
                " ((@IsNull_DifferenzbestKz = 1 AND [DifferenzbestKz] IS NULL) OR ([Differenzbest"& _ 
                "Kz] = @Original_DifferenzbestKz)) AND ((@IsNull_Ueberlasser_Firma = 1 AND [Ueber"& _ 
                "lasser_Firma] IS NULL) OR ([Ueberlasser_Firma] = @Original_Ueberlasser_Firma)) A"& _ 
                "ND ((@IsNull_Erwerber_Firma = 1 AND [Erwerber_Firma] IS NULL) OR ([Erwerber_Firm"& _ 
                "a] = @Original_Erwerber_Firma)) AND ((@IsNull_Ueberlasser_Geburtsort = 1 AND [Ue"& _ 
                "berlasser_Geburtsort] IS NULL) OR ([Ueberlasser_Geburtsort] = @Original_Ueberlas"& _ 
                "ser_Geburtsort)) AND ((@IsNull_Ueberlasser_NWRPersonID = 1 AND [Ueberlasser_NWRP"& _ 
                "ersonID] IS NULL) OR ([Ueberlasser_NWRPersonID] = @Original_Ueberlasser_NWRPerso"& _ 
                "nID)) AND ((@IsNull_Ueberlasser_NWRErlaubnisID = 1 AND [Ueberlasser_NWRErlaubnis"& _ 
                "ID] IS NULL) OR ([Ueberlasser_NWRErlaubnisID] = @Original_Ueberlasser_NWRErlaubn"& _ 
                "isID)) AND ((@IsNull_Erwerber_NWRPersonID = 1 AND [Erwerber_NWRPersonID] IS NULL"& _ 
                ") OR ([Erwerber_NWRPersonID] = @Original_Erwerber_NWRPersonID)) AND ((@IsNull_Er"& _ 
                "werber_NWRErlaubnisID = 1 AND [Erwerber_NWRErlaubnisID] IS NULL) OR ([Erwerber_N"& _ 
                "WRErlaubnisID] = @Original_Erwerber_NWRErlaubnisID)) AND ((@IsNull_NWRWaffeID = "& _ 
                "1 AND [NWRWaffeID] IS NULL) OR ([NWRWaffeID] = @Original_NWRWaffeID)) AND ((@IsN"& _ 
                "ull_Ueberlasser_NWRStaat = 1 AND [Ueberlasser_NWRStaat] IS NULL) OR ([Ueberlasse"& _ 
                "r_NWRStaat] = @Original_Ueberlasser_NWRStaat)) AND ((@IsNull_Ueberlasser_Postfac"& _ 
                "h = 1 AND [Ueberlasser_Postfach] IS NULL) OR ([Ueberlasser_Postfach] = @Original"& _ 
                "_Ueberlasser_Postfach)) AND ((@IsNull_Erwerber_Postfach = 1 AND [Erwerber_Postfa"& _ 
                "ch] IS NULL) OR ([Erwerber_Postfach] = @Original_Erwerber_Postfach)) AND ((@IsNu"& _ 
                "ll_Erwerber_NWRStaat = 1 AND [Erwerber_NWRStaat] IS NULL) OR ([Erwerber_NWRStaat"& _ 
                "] = @Original_Erwerber_NWRStaat)) AND ((@IsNull_NWRHerstellerbezeichnung = 1 AND"& _ 
                " [NWRHerstellerbezeichnung] IS NULL) OR ([NWRHerstellerbezeichnung] = @Original_"& _ 
                "NWRHerstellerbezeichnung)) AND ((@IsNull_NWRHerstellerbezeichnungText = 1 AND [N"& _ 
                "WRHerstellerbezeichnungText] IS NULL) OR ([NWRHerstellerbezeichnungText] = @Orig"& _ 
                "inal_NWRHerstellerbezeichnungText)) AND ((@IsNull_NWRKaliber1 = 1 AND [NWRKalibe"& _ 
                "r1] IS NULL) OR ([NWRKaliber1] = @Original_NWRKaliber1)) AND ((@IsNull_NWRKalibe"& _ 
                "r2 = 1 AND [NWRKaliber2] IS NULL) OR ([NWRKaliber2] = @Original_NWRKaliber2)) AN"& _ 
                "D ((@IsNull_NWRKaliber3 = 1 AND [NWRKaliber3] IS NULL) OR ([NWRKaliber3] = @Orig"& _ 
                "inal_NWRKaliber3)) AND ((@IsNull_NWRKaliber4 = 1 AND [NWRKaliber4] IS NULL) OR ("& _ 
                "[NWRKaliber4] = @Original_NWRKaliber4)) AND ((@IsNull_NWRModellbezeichnung = 1 A"& _ 
                "ND [NWRModellbezeichnung] IS NULL) OR ([NWRModellbezeichnung] = @Original_NWRMod"& _ 
                "ellbezeichnung)) AND ((@IsNull_NWRwaffentechnischeAusfuehrung = 1 AND [NWRwaffen"& _ 
                "technischeAusfuehrung] IS NULL) OR ([NWRwaffentechnischeAusfuehrung] = @Original"& _ 
                "_NWRwaffentechnischeAusfuehrung)) AND ((@IsNull_NWRwaffenkategorie = 1 AND [NWRw"& _ 
                "affenkategorie] IS NULL) OR ([NWRwaffenkategorie] = @Original_NWRwaffenkategorie"& _ 
                ")) AND ((@IsNull_NWRwaffentypAnlage1 = 1 AND [NWRwaffentypAnlage1] IS NULL) OR ("& _ 
                "[NWRwaffentypAnlage1] = @Original_NWRwaffentypAnlage1)) AND ((@IsNull_NWRwaffent"& _ 
                "ypFeingliederung = 1 AND [NWRwaffentypFeingliederung] IS NULL) OR ([NWRwaffentyp"& _ 
                "Feingliederung] = @Original_NWRwaffentypFeingliederung)));"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"SELECT Buch, LfdNr, "& _ 
                "Waffenbezeichnung, Waffennummer, Waffenart, Waffenhersteller, Waffenfabrikat, Wa"& _ 
                "ffenkaliber, Zustand, Waffenzusaetze, Waffenbemerkung, Eingangsdatum, Eingangsbe"& _ 
                "merkung, Ausgangsdatum, Ausgangsbemerkung, Ueberlasser_Anrede, Ueberlasser_Nachn"& _ 
                "ame, Ueberlasser_Vorname, Ueberlasser_Geburtsdatum, Ueberlasser_Strasse, Ueberla"& _ 
                "sser_PLZ, Ueberlasser_Ort, Ueberlasser_Land, Ueberlasser_EWB, Ueberlasser_EWB_Nu"& _ 
                "mmer, Ueberlasser_EWB_GueltigVon, Ueberlasser_EWB_GueltigBis, Ueberlasser_EWB_Au"& _ 
                "sstellungsbehoerde, Ueberlasser_EWB_Ausstellungsdatum, Ueberlasser_EWB_LfdNr, Er"& _ 
                "werber_Anrede, Erwerber_Nachname, Erwerber_Vorname, Erwerber_Geburtsdatum, Erwer"& _ 
                "ber_Geburtsort, Erwerber_Strasse, Erwerber_PLZ, Erwerber_Ort, Erwerber_Land, Erw"& _ 
                "erber_EWB, Erwerber_EWB_Nummer, Erwerber_EWB_GueltigVon, Erwerber_EWB_GueltigBis"& _ 
                ", Erwerber_EWB_Ausstellungsbehoerde, Erwerber_EWB_Ausstellungsdatum, Erwerber_EW"& _ 
                "B_LfdNr, Beschossen, Beschussamt, Beschussdatum, Meldebehoerde, ErstelltAm, Geae"& _ 
                "ndertAm, Protokoll, Memo, Kategorie, Pulvertyp, Pulverform, DifferenzbestKz, Ueb"& _ 
                "erlasser_Firma, Erwerber_Firma, Ueberlasser_Geburtsort, Ueberlasser_NWRPersonID,"& _ 
                " Ueberlasser_NWRErlaubnisID, Erwerber_NWRPersonID, Erwerber_NWRErlaubnisID, NWRW"& _ 
                "affeID, Ueberlasser_NWRStaat, Ueberlasser_Postfach, Erwerber_Postfach, Erwerber_"& _ 
                "NWRStaat, NWRHerstellerbezeichnung, NWRHerstellerbezeichnungText, NWRKaliber1, N"& _ 
                "WRKaliber2, NWRKaliber3, NWRKaliber4, NWRModellbezeichnung, NWRwaffentechnischeA"& _ 
                "usfuehrung, NWRwaffenkategorie, NWRwaffentypAnlage1, NWRwaffentypFeingliederung "& _ 
                "FROM EVBEVIOWaHaWaffenbuch WHERE (Buch = @Buch) AND (LfdNr = @LfdNr)"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Buch", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Buch", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@LfdNr", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "LfdNr", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Waffenbezeichnung", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Waffenbezeichnung", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Waffennummer", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Waffennummer", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Waffenart", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Waffenart", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Waffenhersteller", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Waffenhersteller", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Waffenfabrikat", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Waffenfabrikat", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Waffenkaliber", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Waffenkaliber", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Zustand", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Zustand", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Waffenzusaetze", Global.System.Data.SqlDbType.Text, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Waffenzusaetze", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Waffenbemerkung", Global.System.Data.SqlDbType.Text, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Waffenbemerkung", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Eingangsdatum", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Eingangsdatum", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Eingangsbemerkung", Global.System.Data.SqlDbType.Text, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Eingangsbemerkung", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ausgangsdatum", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ausgangsdatum", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ausgangsbemerkung", Global.System.Data.SqlDbType.Text, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ausgangsbemerkung", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ueberlasser_Anrede", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ueberlasser_Anrede", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ueberlasser_Nachname", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ueberlasser_Nachname", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ueberlasser_Vorname", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ueberlasser_Vorname", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ueberlasser_Geburtsdatum", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ueberlasser_Geburtsdatum", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Expr1", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Expr1", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ueberlasser_Strasse", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ueberlasser_Strasse", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ueberlasser_PLZ", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ueberlasser_PLZ", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ueberlasser_Ort", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ueberlasser_Ort", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ueberlasser_Land", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ueberlasser_Land", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ueberlasser_EWB", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ueberlasser_EWB", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ueberlasser_EWB_Nummer", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ueberlasser_EWB_Nummer", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ueberlasser_EWB_GueltigVon", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ueberlasser_EWB_GueltigVon", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ueberlasser_EWB_GueltigBis", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ueberlasser_EWB_GueltigBis", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ueberlasser_EWB_Ausstellungsbehoerde", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ueberlasser_EWB_Ausstellungsbehoerde", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ueberlasser_EWB_Ausstellungsdatum", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ueberlasser_EWB_Ausstellungsdatum", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ueberlasser_EWB_LfdNr", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ueberlasser_EWB_LfdNr", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Erwerber_Anrede", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Erwerber_Anrede", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Erwerber_Nachname", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Erwerber_Nachname", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Erwerber_Vorname", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Erwerber_Vorname", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Erwerber_Geburtsdatum", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Erwerber_Geburtsdatum", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Erwerber_Geburtsort", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Erwerber_Geburtsort", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Erwerber_Strasse", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Erwerber_Strasse", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Erwerber_PLZ", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Erwerber_PLZ", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Erwerber_Ort", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Erwerber_Ort", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Erwerber_Land", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Erwerber_Land", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Erwerber_EWB", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Erwerber_EWB", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Erwerber_EWB_Nummer", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Erwerber_EWB_Nummer", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Erwerber_EWB_GueltigVon", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Erwerber_EWB_GueltigVon", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Erwerber_EWB_GueltigBis", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Erwerber_EWB_GueltigBis", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Erwerber_EWB_Ausstellungsbehoerde", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Erwerber_EWB_Ausstellungsbehoerde", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Erwerber_EWB_Ausstellungsdatum", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Erwerber_EWB_Ausstellungsdatum", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Erwerber_EWB_LfdNr", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Erwerber_EWB_LfdNr", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Beschossen", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Beschossen", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Beschussamt", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Beschussamt", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Beschussdatum", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Beschussdatum", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Meldebehoerde", Global.System.Data.SqlDbType.Text, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Meldebehoerde", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ErstelltAm", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ErstelltAm", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@GeaendertAm", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "GeaendertAm", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Protokoll", Global.System.Data.SqlDbType.Text, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Protokoll", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Memo", Global.System.Data.SqlDbType.Text, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Memo", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Kategorie", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Kategorie", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Pulvertyp", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Pulvertyp", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Pulverform", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Pulverform", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@DifferenzbestKz", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "DifferenzbestKz", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ueberlasser_Firma", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ueberlasser_Firma", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Erwerber_Firma", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Erwerber_Firma", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ueberlasser_Geburtsort", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ueberlasser_Geburtsort", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ueberlasser_NWRPersonID", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ueberlasser_NWRPersonID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ueberlasser_NWRErlaubnisID", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ueberlasser_NWRErlaubnisID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Erwerber_NWRPersonID", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Erwerber_NWRPersonID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Erwerber_NWRErlaubnisID", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Erwerber_NWRErlaubnisID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@NWRWaffeID", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "NWRWaffeID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ueberlasser_NWRStaat", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ueberlasser_NWRStaat", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ueberlasser_Postfach", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ueberlasser_Postfach", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Erwerber_Postfach", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Erwerber_Postfach", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Erwerber_NWRStaat", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Erwerber_NWRStaat", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@NWRHerstellerbezeichnung", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "NWRHerstellerbezeichnung", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@NWRHerstellerbezeichnungText", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "NWRHerstellerbezeichnungText", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@NWRKaliber1", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "NWRKaliber1", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@NWRKaliber2", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "NWRKaliber2", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@NWRKaliber3", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "NWRKaliber3", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@NWRKaliber4", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "NWRKaliber4", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@NWRModellbezeichnung", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "NWRModellbezeichnung", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@NWRwaffentechnischeAusfuehrung", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "NWRwaffentechnischeAusfuehrung", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@NWRwaffenkategorie", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "NWRwaffenkategorie", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@NWRwaffentypAnlage1", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "NWRwaffentypAnlage1", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@NWRwaffentypFeingliederung", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "NWRwaffentypFeingliederung", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Buch", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Buch", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_LfdNr", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "LfdNr", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Waffenbezeichnung", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Waffenbezeichnung", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Waffenbezeichnung", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Waffenbezeichnung", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Waffennummer", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Waffennummer", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Waffennummer", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Waffennummer", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Waffenart", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Waffenart", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Waffenart", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Waffenart", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Waffenhersteller", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Waffenhersteller", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Waffenhersteller", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Waffenhersteller", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Waffenfabrikat", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Waffenfabrikat", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Waffenfabrikat", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Waffenfabrikat", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Waffenkaliber", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Waffenkaliber", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Waffenkaliber", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Waffenkaliber", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Zustand", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Zustand", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Zustand", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Zustand", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Eingangsdatum", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Eingangsdatum", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Eingangsdatum", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Eingangsdatum", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Ausgangsdatum", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ausgangsdatum", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Ausgangsdatum", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ausgangsdatum", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Ueberlasser_Anrede", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ueberlasser_Anrede", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Ueberlasser_Anrede", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ueberlasser_Anrede", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Ueberlasser_Nachname", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ueberlasser_Nachname", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Ueberlasser_Nachname", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ueberlasser_Nachname", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Ueberlasser_Vorname", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ueberlasser_Vorname", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Ueberlasser_Vorname", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ueberlasser_Vorname", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Ueberlasser_Geburtsdatum", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ueberlasser_Geburtsdatum", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Ueberlasser_Geburtsdatum", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ueberlasser_Geburtsdatum", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Expr1", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Expr1", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Expr1", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Expr1", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Ueberlasser_Strasse", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ueberlasser_Strasse", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Ueberlasser_Strasse", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ueberlasser_Strasse", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Ueberlasser_PLZ", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ueberlasser_PLZ", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Ueberlasser_PLZ", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ueberlasser_PLZ", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Ueberlasser_Ort", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ueberlasser_Ort", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Ueberlasser_Ort", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ueberlasser_Ort", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Ueberlasser_Land", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ueberlasser_Land", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Ueberlasser_Land", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ueberlasser_Land", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Ueberlasser_EWB", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ueberlasser_EWB", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Ueberlasser_EWB", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ueberlasser_EWB", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Ueberlasser_EWB_Nummer", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ueberlasser_EWB_Nummer", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Ueberlasser_EWB_Nummer", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ueberlasser_EWB_Nummer", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Ueberlasser_EWB_GueltigVon", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ueberlasser_EWB_GueltigVon", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Ueberlasser_EWB_GueltigVon", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ueberlasser_EWB_GueltigVon", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Ueberlasser_EWB_GueltigBis", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ueberlasser_EWB_GueltigBis", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Ueberlasser_EWB_GueltigBis", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ueberlasser_EWB_GueltigBis", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Ueberlasser_EWB_Ausstellungsbehoerde", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ueberlasser_EWB_Ausstellungsbehoerde", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Ueberlasser_EWB_Ausstellungsbehoerde", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ueberlasser_EWB_Ausstellungsbehoerde", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Ueberlasser_EWB_Ausstellungsdatum", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ueberlasser_EWB_Ausstellungsdatum", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Ueberlasser_EWB_Ausstellungsdatum", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ueberlasser_EWB_Ausstellungsdatum", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Ueberlasser_EWB_LfdNr", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ueberlasser_EWB_LfdNr", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Ueberlasser_EWB_LfdNr", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ueberlasser_EWB_LfdNr", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Erwerber_Anrede", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Erwerber_Anrede", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Erwerber_Anrede", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Erwerber_Anrede", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Erwerber_Nachname", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Erwerber_Nachname", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Erwerber_Nachname", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Erwerber_Nachname", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Erwerber_Vorname", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Erwerber_Vorname", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Erwerber_Vorname", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Erwerber_Vorname", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Erwerber_Geburtsdatum", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Erwerber_Geburtsdatum", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Erwerber_Geburtsdatum", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Erwerber_Geburtsdatum", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Erwerber_Geburtsort", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Erwerber_Geburtsort", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Erwerber_Geburtsort", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Erwerber_Geburtsort", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Erwerber_Strasse", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Erwerber_Strasse", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Erwerber_Strasse", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Erwerber_Strasse", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Erwerber_PLZ", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Erwerber_PLZ", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Erwerber_PLZ", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Erwerber_PLZ", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Erwerber_Ort", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Erwerber_Ort", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Erwerber_Ort", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Erwerber_Ort", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Erwerber_Land", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Erwerber_Land", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Erwerber_Land", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Erwerber_Land", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Erwerber_EWB", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Erwerber_EWB", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Erwerber_EWB", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Erwerber_EWB", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Erwerber_EWB_Nummer", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Erwerber_EWB_Nummer", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Erwerber_EWB_Nummer", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Erwerber_EWB_Nummer", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Erwerber_EWB_GueltigVon", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Erwerber_EWB_GueltigVon", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Erwerber_EWB_GueltigVon", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Erwerber_EWB_GueltigVon", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Erwerber_EWB_GueltigBis", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Erwerber_EWB_GueltigBis", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Erwerber_EWB_GueltigBis", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Erwerber_EWB_GueltigBis", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Erwerber_EWB_Ausstellungsbehoerde", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Erwerber_EWB_Ausstellungsbehoerde", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Erwerber_EWB_Ausstellungsbehoerde", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Erwerber_EWB_Ausstellungsbehoerde", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Erwerber_EWB_Ausstellungsdatum", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Erwerber_EWB_Ausstellungsdatum", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Erwerber_EWB_Ausstellungsdatum", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Erwerber_EWB_Ausstellungsdatum", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Erwerber_EWB_LfdNr", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Erwerber_EWB_LfdNr", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Erwerber_EWB_LfdNr", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Erwerber_EWB_LfdNr", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Beschossen", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Beschossen", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Beschossen", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Beschossen", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Beschussamt", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Beschussamt", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Beschussamt", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Beschussamt", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Beschussdatum", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Beschussdatum", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Beschussdatum", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Beschussdatum", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_ErstelltAm", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ErstelltAm", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_ErstelltAm", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ErstelltAm", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_GeaendertAm", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "GeaendertAm", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_GeaendertAm", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "GeaendertAm", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Kategorie", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Kategorie", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Kategorie", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Kategorie", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Pulvertyp", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Pulvertyp", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Pulvertyp", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Pulvertyp", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Pulverform", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Pulverform", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Pulverform", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Pulverform", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_DifferenzbestKz", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "DifferenzbestKz", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_DifferenzbestKz", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "DifferenzbestKz", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Ueberlasser_Firma", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ueberlasser_Firma", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Ueberlasser_Firma", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ueberlasser_Firma", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Erwerber_Firma", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Erwerber_Firma", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Erwerber_Firma", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Erwerber_Firma", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Ueberlasser_Geburtsort", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ueberlasser_Geburtsort", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Ueberlasser_Geburtsort", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ueberlasser_Geburtsort", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Ueberlasser_NWRPersonID", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ueberlasser_NWRPersonID", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Ueberlasser_NWRPersonID", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ueberlasser_NWRPersonID", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Ueberlasser_NWRErlaubnisID", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ueberlasser_NWRErlaubnisID", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Ueberlasser_NWRErlaubnisID", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ueberlasser_NWRErlaubnisID", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Erwerber_NWRPersonID", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Erwerber_NWRPersonID", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Erwerber_NWRPersonID", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Erwerber_NWRPersonID", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Erwerber_NWRErlaubnisID", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Erwerber_NWRErlaubnisID", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Erwerber_NWRErlaubnisID", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Erwerber_NWRErlaubnisID", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_NWRWaffeID", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "NWRWaffeID", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_NWRWaffeID", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "NWRWaffeID", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Ueberlasser_NWRStaat", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ueberlasser_NWRStaat", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Ueberlasser_NWRStaat", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ueberlasser_NWRStaat", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Ueberlasser_Postfach", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ueberlasser_Postfach", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Ueberlasser_Postfach", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ueberlasser_Postfach", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Erwerber_Postfach", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Erwerber_Postfach", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Erwerber_Postfach", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Erwerber_Postfach", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Erwerber_NWRStaat", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Erwerber_NWRStaat", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Erwerber_NWRStaat", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Erwerber_NWRStaat", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_NWRHerstellerbezeichnung", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "NWRHerstellerbezeichnung", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_NWRHerstellerbezeichnung", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "NWRHerstellerbezeichnung", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_NWRHerstellerbezeichnungText", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "NWRHerstellerbezeichnungText", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_NWRHerstellerbezeichnungText", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "NWRHerstellerbezeichnungText", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_NWRKaliber1", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "NWRKaliber1", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_NWRKaliber1", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "NWRKaliber1", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_NWRKaliber2", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "NWRKaliber2", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_NWRKaliber2", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "NWRKaliber2", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_NWRKaliber3", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "NWRKaliber3", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_NWRKaliber3", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "NWRKaliber3", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_NWRKaliber4", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "NWRKaliber4", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_NWRKaliber4", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "NWRKaliber4", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_NWRModellbezeichnung", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "NWRModellbezeichnung", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_NWRModellbezeichnung", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "NWRModellbezeichnung", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_NWRwaffentechnischeAusfuehrung", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "NWRwaffentechnischeAusfuehrung", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_NWRwaffentechnischeAusfuehrung", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "NWRwaffentechnischeAusfuehrung", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_NWRwaffenkategorie", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "NWRwaffenkategorie", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_NWRwaffenkategorie", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "NWRwaffenkategorie", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_NWRwaffentypAnlage1", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "NWRwaffentypAnlage1", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_NWRwaffentypAnlage1", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "NWRwaffentypAnlage1", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_NWRwaffentypFeingliederung", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "NWRwaffentypFeingliederung", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_NWRwaffentypFeingliederung", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "NWRwaffentypFeingliederung", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.SqlClient.SqlConnection()
            Me._connection.ConnectionString = Global.Calrador.Sage.IxsaTor.Basic20.My.Settings.IxsatorConnectionString
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT Buch, LfdNr, Waffenbezeichnung, Waffennummer, Waffenart, Waffenhersteller"& _ 
                ", Waffenfabrikat, Waffenkaliber, Zustand, Waffenzusaetze, Waffenbemerkung, Einga"& _ 
                "ngsdatum, Eingangsbemerkung, Ausgangsdatum, Ausgangsbemerkung, Ueberlasser_Anred"& _ 
                "e, Ueberlasser_Nachname, Ueberlasser_Vorname, Ueberlasser_Geburtsdatum, Ueberlas"& _ 
                "ser_Strasse, Ueberlasser_PLZ, Ueberlasser_Ort, Ueberlasser_Land, Ueberlasser_EWB"& _ 
                ", Ueberlasser_EWB_Nummer, Ueberlasser_EWB_GueltigVon, Ueberlasser_EWB_GueltigBis"& _ 
                ", Ueberlasser_EWB_Ausstellungsbehoerde, Ueberlasser_EWB_Ausstellungsdatum, Ueber"& _ 
                "lasser_EWB_LfdNr, Erwerber_Anrede, Erwerber_Nachname, Erwerber_Vorname, Erwerber"& _ 
                "_Geburtsdatum, Erwerber_Geburtsort, Erwerber_Strasse, Erwerber_PLZ, Erwerber_Ort"& _ 
                ", Erwerber_Land, Erwerber_EWB, Erwerber_EWB_Nummer, Erwerber_EWB_GueltigVon, Erw"& _ 
                "erber_EWB_GueltigBis, Erwerber_EWB_Ausstellungsbehoerde, Erwerber_EWB_Ausstellun"& _ 
                "gsdatum, Erwerber_EWB_LfdNr, Beschossen, Beschussamt, Beschussdatum, Meldebehoer"& _ 
                "de, ErstelltAm, GeaendertAm, Protokoll, Memo, Kategorie, Pulvertyp, Pulverform, "& _ 
                "DifferenzbestKz, Ueberlasser_Firma, Erwerber_Firma, Ueberlasser_Geburtsort, Uebe"& _ 
                "rlasser_NWRPersonID, Ueberlasser_NWRErlaubnisID, Erwerber_NWRPersonID, Erwerber_"& _ 
                "NWRErlaubnisID, NWRWaffeID, Ueberlasser_NWRStaat, Ueberlasser_Postfach, Erwerber"& _ 
                "_Postfach, Erwerber_NWRStaat, NWRHerstellerbezeichnung, NWRHerstellerbezeichnung"& _ 
                "Text, NWRKaliber1, NWRKaliber2, NWRKaliber3, NWRKaliber4, NWRModellbezeichnung, "& _ 
                "NWRwaffentechnischeAusfuehrung, NWRwaffenkategorie, NWRwaffentypAnlage1, NWRwaff"& _ 
                "entypFeingliederung FROM EVBEVIOWaHaWaffenbuch"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As dsIxsaTorWaffenbuch.EVBEVIOWaHaWaffenbuchDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
    End Class
    
End Namespace
