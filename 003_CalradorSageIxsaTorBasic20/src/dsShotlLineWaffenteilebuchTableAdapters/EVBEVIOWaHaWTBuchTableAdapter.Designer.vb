Option Strict Off
Option Explicit On

Namespace dsShotlLineWaffenteilebuchTableAdapters
    
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Public Class EVBEVIOWaHaWTBuchTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As Global.System.Data.SqlClient.SqlDataAdapter
        
        Private _connection As Global.System.Data.SqlClient.SqlConnection
        
        Private _commandCollection() As Global.System.Data.SqlClient.SqlCommand
        
        Private _clearBeforeFill As Boolean
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Friend ReadOnly Property Adapter() As Global.System.Data.SqlClient.SqlDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend ReadOnly Property Connection() As Global.System.Data.SqlClient.SqlConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected ReadOnly Property CommandCollection() As Global.System.Data.SqlClient.SqlCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "EVBEVIOWaHaWTBuch"
            tableMapping.ColumnMappings.Add("Id", "Id")
            tableMapping.ColumnMappings.Add("WaBuch", "WaBuch")
            tableMapping.ColumnMappings.Add("LfdNr", "LfdNr")
            tableMapping.ColumnMappings.Add("Bezeichnung", "Bezeichnung")
            tableMapping.ColumnMappings.Add("Seriennummer", "Seriennummer")
            tableMapping.ColumnMappings.Add("Bemerkung", "Bemerkung")
            tableMapping.ColumnMappings.Add("NWRWaffenteilID", "NWRWaffenteilID")
            tableMapping.ColumnMappings.Add("NWRWesentlichesWaffenteilCode", "NWRWesentlichesWaffenteilCode")
            tableMapping.ColumnMappings.Add("NWRWesentlichesWaffenteil", "NWRWesentlichesWaffenteil")
            tableMapping.ColumnMappings.Add("NWRWesentlichesWaffenteilVersion", "NWRWesentlichesWaffenteilVersion")
            tableMapping.ColumnMappings.Add("NWRHerstellerbezeichnungCode", "NWRHerstellerbezeichnungCode")
            tableMapping.ColumnMappings.Add("NWRHerstellerbezeichnung", "NWRHerstellerbezeichnung")
            tableMapping.ColumnMappings.Add("NWRHerstellerbezeichnungVersion", "NWRHerstellerbezeichnungVersion")
            tableMapping.ColumnMappings.Add("NWRHerstellerbezeichnungText", "NWRHerstellerbezeichnungText")
            tableMapping.ColumnMappings.Add("NWRModellbezeichnung", "NWRModellbezeichnung")
            tableMapping.ColumnMappings.Add("NWRKaliber1Code", "NWRKaliber1Code")
            tableMapping.ColumnMappings.Add("NWRKaliber1", "NWRKaliber1")
            tableMapping.ColumnMappings.Add("NWRKaliber1Version", "NWRKaliber1Version")
            tableMapping.ColumnMappings.Add("NWRKaliber2Code", "NWRKaliber2Code")
            tableMapping.ColumnMappings.Add("NWRKaliber2", "NWRKaliber2")
            tableMapping.ColumnMappings.Add("NWRKaliber2Version", "NWRKaliber2Version")
            tableMapping.ColumnMappings.Add("NWRKaliber3Code", "NWRKaliber3Code")
            tableMapping.ColumnMappings.Add("NWRKaliber3", "NWRKaliber3")
            tableMapping.ColumnMappings.Add("NWRKaliber3Version", "NWRKaliber3Version")
            tableMapping.ColumnMappings.Add("NWRKaliber4Code", "NWRKaliber4Code")
            tableMapping.ColumnMappings.Add("NWRKaliber4", "NWRKaliber4")
            tableMapping.ColumnMappings.Add("NWRKaliber4Version", "NWRKaliber4Version")
            tableMapping.ColumnMappings.Add("NWRwaffentechnischeAusfuehrungCode", "NWRwaffentechnischeAusfuehrungCode")
            tableMapping.ColumnMappings.Add("NWRwaffentechnischeAusfuehrung", "NWRwaffentechnischeAusfuehrung")
            tableMapping.ColumnMappings.Add("NWRwaffentechnischeAusfuehrungVersion", "NWRwaffentechnischeAusfuehrungVersion")
            tableMapping.ColumnMappings.Add("NWRwaffentypFeingliederungCode", "NWRwaffentypFeingliederungCode")
            tableMapping.ColumnMappings.Add("NWRwaffentypFeingliederung", "NWRwaffentypFeingliederung")
            tableMapping.ColumnMappings.Add("NWRwaffentypFeingliederungVersion", "NWRwaffentypFeingliederungVersion")
            tableMapping.ColumnMappings.Add("NWRwaffentypAnlage1Code", "NWRwaffentypAnlage1Code")
            tableMapping.ColumnMappings.Add("NWRwaffentypAnlage1", "NWRwaffentypAnlage1")
            tableMapping.ColumnMappings.Add("NWRwaffentypAnlage1Version", "NWRwaffentypAnlage1Version")
            tableMapping.ColumnMappings.Add("NWRwaffentypkategorieCode", "NWRwaffentypkategorieCode")
            tableMapping.ColumnMappings.Add("NWRwaffentypkategorie", "NWRwaffentypkategorie")
            tableMapping.ColumnMappings.Add("NWRwaffentypkategorieVersion", "NWRwaffentypkategorieVersion")
            tableMapping.ColumnMappings.Add("Eingangsdatum", "Eingangsdatum")
            tableMapping.ColumnMappings.Add("Eingangsbemerkung", "Eingangsbemerkung")
            tableMapping.ColumnMappings.Add("Ausgangsdatum", "Ausgangsdatum")
            tableMapping.ColumnMappings.Add("Ausgangsbemerkung", "Ausgangsbemerkung")
            tableMapping.ColumnMappings.Add("Ueberlasser_Anrede", "Ueberlasser_Anrede")
            tableMapping.ColumnMappings.Add("Ueberlasser_Firma", "Ueberlasser_Firma")
            tableMapping.ColumnMappings.Add("Ueberlasser_Nachname", "Ueberlasser_Nachname")
            tableMapping.ColumnMappings.Add("Ueberlasser_Vorname", "Ueberlasser_Vorname")
            tableMapping.ColumnMappings.Add("Ueberlasser_Geburtsdatum", "Ueberlasser_Geburtsdatum")
            tableMapping.ColumnMappings.Add("Ueberlasser_Geburtsort", "Ueberlasser_Geburtsort")
            tableMapping.ColumnMappings.Add("Ueberlasser_Strasse", "Ueberlasser_Strasse")
            tableMapping.ColumnMappings.Add("Ueberlasser_Postfach", "Ueberlasser_Postfach")
            tableMapping.ColumnMappings.Add("Ueberlasser_PLZ", "Ueberlasser_PLZ")
            tableMapping.ColumnMappings.Add("Ueberlasser_Ort", "Ueberlasser_Ort")
            tableMapping.ColumnMappings.Add("Ueberlasser_Land", "Ueberlasser_Land")
            tableMapping.ColumnMappings.Add("Ueberlasser_NWRStaatCode", "Ueberlasser_NWRStaatCode")
            tableMapping.ColumnMappings.Add("Ueberlasser_NWRStaat", "Ueberlasser_NWRStaat")
            tableMapping.ColumnMappings.Add("Ueberlasser_NWRStaatCodeVersion", "Ueberlasser_NWRStaatCodeVersion")
            tableMapping.ColumnMappings.Add("Ueberlasser_EWB", "Ueberlasser_EWB")
            tableMapping.ColumnMappings.Add("Ueberlasser_EWB_Nummer", "Ueberlasser_EWB_Nummer")
            tableMapping.ColumnMappings.Add("Ueberlasser_EWB_GueltigVon", "Ueberlasser_EWB_GueltigVon")
            tableMapping.ColumnMappings.Add("Ueberlasser_EWB_GueltigBis", "Ueberlasser_EWB_GueltigBis")
            tableMapping.ColumnMappings.Add("Ueberlasser_EWB_Ausstellungsbehoerde", "Ueberlasser_EWB_Ausstellungsbehoerde")
            tableMapping.ColumnMappings.Add("Ueberlasser_EWB_Ausstellungsdatum", "Ueberlasser_EWB_Ausstellungsdatum")
            tableMapping.ColumnMappings.Add("Ueberlasser_EWB_LfdNr", "Ueberlasser_EWB_LfdNr")
            tableMapping.ColumnMappings.Add("Ueberlasser_NWRPersonID", "Ueberlasser_NWRPersonID")
            tableMapping.ColumnMappings.Add("Ueberlasser_NWRErlaubnisID", "Ueberlasser_NWRErlaubnisID")
            tableMapping.ColumnMappings.Add("Ueberlasser_NWRInBesitz", "Ueberlasser_NWRInBesitz")
            tableMapping.ColumnMappings.Add("Erwerber_Anrede", "Erwerber_Anrede")
            tableMapping.ColumnMappings.Add("Erwerber_Firma", "Erwerber_Firma")
            tableMapping.ColumnMappings.Add("Erwerber_Nachname", "Erwerber_Nachname")
            tableMapping.ColumnMappings.Add("Erwerber_Vorname", "Erwerber_Vorname")
            tableMapping.ColumnMappings.Add("Erwerber_Geburtsdatum", "Erwerber_Geburtsdatum")
            tableMapping.ColumnMappings.Add("Erwerber_Geburtsort", "Erwerber_Geburtsort")
            tableMapping.ColumnMappings.Add("Erwerber_Strasse", "Erwerber_Strasse")
            tableMapping.ColumnMappings.Add("Erwerber_Postfach", "Erwerber_Postfach")
            tableMapping.ColumnMappings.Add("Erwerber_PLZ", "Erwerber_PLZ")
            tableMapping.ColumnMappings.Add("Erwerber_Ort", "Erwerber_Ort")
            tableMapping.ColumnMappings.Add("Erwerber_Land", "Erwerber_Land")
            tableMapping.ColumnMappings.Add("Erwerber_NWRStaatCode", "Erwerber_NWRStaatCode")
            tableMapping.ColumnMappings.Add("Erwerber_NWRStaat", "Erwerber_NWRStaat")
            tableMapping.ColumnMappings.Add("Erwerber_NWRStaatCodeVersion", "Erwerber_NWRStaatCodeVersion")
            tableMapping.ColumnMappings.Add("Erwerber_EWB", "Erwerber_EWB")
            tableMapping.ColumnMappings.Add("Erwerber_EWB_Nummer", "Erwerber_EWB_Nummer")
            tableMapping.ColumnMappings.Add("Erwerber_EWB_GueltigVon", "Erwerber_EWB_GueltigVon")
            tableMapping.ColumnMappings.Add("Erwerber_EWB_GueltigBis", "Erwerber_EWB_GueltigBis")
            tableMapping.ColumnMappings.Add("Erwerber_EWB_Ausstellungsbehoerde", "Erwerber_EWB_Ausstellungsbehoerde")
            tableMapping.ColumnMappings.Add("Erwerber_EWB_Ausstellungsdatum", "Erwerber_EWB_Ausstellungsdatum")
            tableMapping.ColumnMappings.Add("Erwerber_EWB_LfdNr", "Erwerber_EWB_LfdNr")
            tableMapping.ColumnMappings.Add("Erwerber_NWRPersonID", "Erwerber_NWRPersonID")
            tableMapping.ColumnMappings.Add("Erwerber_NWRErlaubnisID", "Erwerber_NWRErlaubnisID")
            tableMapping.ColumnMappings.Add("ErstelltAm", "ErstelltAm")
            tableMapping.ColumnMappings.Add("GeaendertAm", "GeaendertAm")
            tableMapping.ColumnMappings.Add("Protokoll", "Protokoll")
            tableMapping.ColumnMappings.Add("NWRLetzteMeldungID", "NWRLetzteMeldungID")
            tableMapping.ColumnMappings.Add("NWRImportJahr", "NWRImportJahr")
            tableMapping.ColumnMappings.Add("NWRHerstellungsJahr", "NWRHerstellungsJahr")
            tableMapping.ColumnMappings.Add("WTBuch", "WTBuch")
            tableMapping.ColumnMappings.Add("Meldebehoerde", "Meldebehoerde")
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.SqlClient.SqlConnection()
            Me._connection.ConnectionString = Global.Calrador.Sage.IxsaTor.Basic20.My.Settings.IxsatorConnectionString
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT Id, WaBuch, LfdNr, Bezeichnung, Seriennummer, Bemerkung, NWRWaffenteilID,"& _ 
                " NWRWesentlichesWaffenteilCode, NWRWesentlichesWaffenteil, NWRWesentlichesWaffen"& _ 
                "teilVersion, NWRHerstellerbezeichnungCode, NWRHerstellerbezeichnung, NWRHerstell"& _ 
                "erbezeichnungVersion, NWRHerstellerbezeichnungText, NWRModellbezeichnung, NWRKal"& _ 
                "iber1Code, NWRKaliber1, NWRKaliber1Version, NWRKaliber2Code, NWRKaliber2, NWRKal"& _ 
                "iber2Version, NWRKaliber3Code, NWRKaliber3, NWRKaliber3Version, NWRKaliber4Code,"& _ 
                " NWRKaliber4, NWRKaliber4Version, NWRwaffentechnischeAusfuehrungCode, NWRwaffent"& _ 
                "echnischeAusfuehrung, NWRwaffentechnischeAusfuehrungVersion, NWRwaffentypFeingli"& _ 
                "ederungCode, NWRwaffentypFeingliederung, NWRwaffentypFeingliederungVersion, NWRw"& _ 
                "affentypAnlage1Code, NWRwaffentypAnlage1, NWRwaffentypAnlage1Version, NWRwaffent"& _ 
                "ypkategorieCode, NWRwaffentypkategorie, NWRwaffentypkategorieVersion, Eingangsda"& _ 
                "tum, Eingangsbemerkung, Ausgangsdatum, Ausgangsbemerkung, Ueberlasser_Anrede, Ue"& _ 
                "berlasser_Firma, Ueberlasser_Nachname, Ueberlasser_Vorname, Ueberlasser_Geburtsd"& _ 
                "atum, Ueberlasser_Geburtsort, Ueberlasser_Strasse, Ueberlasser_Postfach, Ueberla"& _ 
                "sser_PLZ, Ueberlasser_Ort, Ueberlasser_Land, Ueberlasser_NWRStaatCode, Ueberlass"& _ 
                "er_NWRStaat, Ueberlasser_NWRStaatCodeVersion, Ueberlasser_EWB, Ueberlasser_EWB_N"& _ 
                "ummer, Ueberlasser_EWB_GueltigVon, Ueberlasser_EWB_GueltigBis, Ueberlasser_EWB_A"& _ 
                "usstellungsbehoerde, Ueberlasser_EWB_Ausstellungsdatum, Ueberlasser_EWB_LfdNr, U"& _ 
                "eberlasser_NWRPersonID, Ueberlasser_NWRErlaubnisID, Ueberlasser_NWRInBesitz, Erw"& _ 
                "erber_Anrede, Erwerber_Firma, Erwerber_Nachname, Erwerber_Vorname, Erwerber_Gebu"& _ 
                "rtsdatum, Erwerber_Geburtsort, Erwerber_Strasse, Erwerber_Postfach, Erwerber_PLZ"& _ 
                ", Erwerber_Ort, Erwerber_Land, Erwerber_NWRStaatCode, Erwerber_NWRStaat, Erwerbe"& _ 
                "r_NWRStaatCodeVersion, Erwerber_EWB, Erwerber_EWB_Nummer, Erwerber_EWB_GueltigVo"& _ 
                "n, Erwerber_EWB_GueltigBis, Erwerber_EWB_Ausstellungsbehoerde, Erwerber_EWB_Auss"& _ 
                "tellungsdatum, Erwerber_EWB_LfdNr, Erwerber_NWRPersonID, Erwerber_NWRErlaubnisID"& _ 
                ", ErstelltAm, GeaendertAm, Protokoll, NWRLetzteMeldungID, NWRImportJahr, NWRHers"& _ 
                "tellungsJahr, WTBuch, Meldebehoerde FROM EVBEVIOWaHaWTBuch"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As dsShotlLineWaffenteilebuch.EVBEVIOWaHaWTBuchDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
    End Class
    
End Namespace
