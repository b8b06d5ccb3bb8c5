Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlRootAttribute("dsIxsaTorWaffenbuch"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class dsIxsaTorWaffenbuch
    Inherits Global.System.Data.DataSet
    
    Private tableEVBEVIOWaHaWaffenbuch As EVBEVIOWaHaWaffenbuchDataTable
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property EVBEVIOWaHaWaffenbuch() As EVBEVIOWaHaWaffenbuchDataTable
        Get
            Return Me.tableEVBEVIOWaHaWaffenbuch
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As dsIxsaTorWaffenbuch = CType(MyBase.Clone,dsIxsaTorWaffenbuch)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableEVBEVIOWaHaWaffenbuch = CType(MyBase.Tables("EVBEVIOWaHaWaffenbuch"),EVBEVIOWaHaWaffenbuchDataTable)
        If (initTable = true) Then
            If (Not (Me.tableEVBEVIOWaHaWaffenbuch) Is Nothing) Then
                Me.tableEVBEVIOWaHaWaffenbuch.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "dsIxsaTorWaffenbuch"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/dsIxsaTorWaffenbuch.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableEVBEVIOWaHaWaffenbuch = New EVBEVIOWaHaWaffenbuchDataTable()
        MyBase.Tables.Add(Me.tableEVBEVIOWaHaWaffenbuch)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Delegate Sub EVBEVIOWaHaWaffenbuchRowChangeEventHandler(ByVal sender As Object, ByVal e As EVBEVIOWaHaWaffenbuchRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class EVBEVIOWaHaWaffenbuchDataTable
        Inherits Global.System.Data.TypedTableBase(Of EVBEVIOWaHaWaffenbuchRow)
        
        Private columnBuch As Global.System.Data.DataColumn
        
        Private columnLfdNr As Global.System.Data.DataColumn
        
        Private columnWaffenbezeichnung As Global.System.Data.DataColumn
        
        Private columnWaffennummer As Global.System.Data.DataColumn
        
        Private columnWaffenart As Global.System.Data.DataColumn
        
        Private columnWaffenhersteller As Global.System.Data.DataColumn
        
        Private columnWaffenfabrikat As Global.System.Data.DataColumn
        
        Private columnWaffenkaliber As Global.System.Data.DataColumn
        
        Private columnZustand As Global.System.Data.DataColumn
        
        Private columnWaffenzusaetze As Global.System.Data.DataColumn
        
        Private columnWaffenbemerkung As Global.System.Data.DataColumn
        
        Private columnEingangsdatum As Global.System.Data.DataColumn
        
        Private columnEingangsbemerkung As Global.System.Data.DataColumn
        
        Private columnAusgangsdatum As Global.System.Data.DataColumn
        
        Private columnAusgangsbemerkung As Global.System.Data.DataColumn
        
        Private columnUeberlasser_Anrede As Global.System.Data.DataColumn
        
        Private columnUeberlasser_Nachname As Global.System.Data.DataColumn
        
        Private columnUeberlasser_Vorname As Global.System.Data.DataColumn
        
        Private columnUeberlasser_Geburtsdatum As Global.System.Data.DataColumn
        
        Private columnUeberlasser_Strasse As Global.System.Data.DataColumn
        
        Private columnUeberlasser_PLZ As Global.System.Data.DataColumn
        
        Private columnUeberlasser_Ort As Global.System.Data.DataColumn
        
        Private columnUeberlasser_Land As Global.System.Data.DataColumn
        
        Private columnUeberlasser_EWB As Global.System.Data.DataColumn
        
        Private columnUeberlasser_EWB_Nummer As Global.System.Data.DataColumn
        
        Private columnUeberlasser_EWB_GueltigVon As Global.System.Data.DataColumn
        
        Private columnUeberlasser_EWB_GueltigBis As Global.System.Data.DataColumn
        
        Private columnUeberlasser_EWB_Ausstellungsbehoerde As Global.System.Data.DataColumn
        
        Private columnUeberlasser_EWB_Ausstellungsdatum As Global.System.Data.DataColumn
        
        Private columnUeberlasser_EWB_LfdNr As Global.System.Data.DataColumn
        
        Private columnErwerber_Anrede As Global.System.Data.DataColumn
        
        Private columnErwerber_Nachname As Global.System.Data.DataColumn
        
        Private columnErwerber_Vorname As Global.System.Data.DataColumn
        
        Private columnErwerber_Geburtsdatum As Global.System.Data.DataColumn
        
        Private columnErwerber_Geburtsort As Global.System.Data.DataColumn
        
        Private columnErwerber_Strasse As Global.System.Data.DataColumn
        
        Private columnErwerber_PLZ As Global.System.Data.DataColumn
        
        Private columnErwerber_Ort As Global.System.Data.DataColumn
        
        Private columnErwerber_Land As Global.System.Data.DataColumn
        
        Private columnErwerber_EWB As Global.System.Data.DataColumn
        
        Private columnErwerber_EWB_Nummer As Global.System.Data.DataColumn
        
        Private columnErwerber_EWB_GueltigVon As Global.System.Data.DataColumn
        
        Private columnErwerber_EWB_GueltigBis As Global.System.Data.DataColumn
        
        Private columnErwerber_EWB_Ausstellungsbehoerde As Global.System.Data.DataColumn
        
        Private columnErwerber_EWB_Ausstellungsdatum As Global.System.Data.DataColumn
        
        Private columnErwerber_EWB_LfdNr As Global.System.Data.DataColumn
        
        Private columnBeschossen As Global.System.Data.DataColumn
        
        Private columnBeschussamt As Global.System.Data.DataColumn
        
        Private columnBeschussdatum As Global.System.Data.DataColumn
        
        Private columnMeldebehoerde As Global.System.Data.DataColumn
        
        Private columnErstelltAm As Global.System.Data.DataColumn
        
        Private columnGeaendertAm As Global.System.Data.DataColumn
        
        Private columnProtokoll As Global.System.Data.DataColumn
        
        Private columnMemo As Global.System.Data.DataColumn
        
        Private columnKategorie As Global.System.Data.DataColumn
        
        Private columnPulvertyp As Global.System.Data.DataColumn
        
        Private columnPulverform As Global.System.Data.DataColumn
        
        Private columnDifferenzbestKz As Global.System.Data.DataColumn
        
        Private columnExpr1 As Global.System.Data.DataColumn
        
        Private columnUeberlasser_Firma As Global.System.Data.DataColumn
        
        Private columnErwerber_Firma As Global.System.Data.DataColumn
        
        Private columnUeberlasser_Geburtsort As Global.System.Data.DataColumn
        
        Private columnNWRWaffeID As Global.System.Data.DataColumn
        
        Private columnErwerber_NWRPersonID As Global.System.Data.DataColumn
        
        Private columnErwerber_NWRErlaubnisID As Global.System.Data.DataColumn
        
        Private columnUeberlasser_NWRPersonID As Global.System.Data.DataColumn
        
        Private columnUeberlasser_NWRErlaubnisID As Global.System.Data.DataColumn
        
        Private columnUeberlasser_NWRStaat As Global.System.Data.DataColumn
        
        Private columnUeberlasser_Postfach As Global.System.Data.DataColumn
        
        Private columnErwerber_Postfach As Global.System.Data.DataColumn
        
        Private columnErwerber_NWRStaat As Global.System.Data.DataColumn
        
        Private columnNWRHerstellerbezeichnung As Global.System.Data.DataColumn
        
        Private columnNWRHerstellerbezeichnungText As Global.System.Data.DataColumn
        
        Private columnNWRKaliber1 As Global.System.Data.DataColumn
        
        Private columnNWRKaliber2 As Global.System.Data.DataColumn
        
        Private columnNWRKaliber3 As Global.System.Data.DataColumn
        
        Private columnNWRKaliber4 As Global.System.Data.DataColumn
        
        Private columnNWRModellbezeichnung As Global.System.Data.DataColumn
        
        Private columnNWRwaffentechnischeAusfuehrung As Global.System.Data.DataColumn
        
        Private columnNWRwaffenkategorie As Global.System.Data.DataColumn
        
        Private columnNWRwaffentypAnlage1 As Global.System.Data.DataColumn
        
        Private columnNWRwaffentypFeingliederung As Global.System.Data.DataColumn
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event EVBEVIOWaHaWaffenbuchRowChanging As EVBEVIOWaHaWaffenbuchRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event EVBEVIOWaHaWaffenbuchRowChanged As EVBEVIOWaHaWaffenbuchRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event EVBEVIOWaHaWaffenbuchRowDeleting As EVBEVIOWaHaWaffenbuchRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event EVBEVIOWaHaWaffenbuchRowDeleted As EVBEVIOWaHaWaffenbuchRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "EVBEVIOWaHaWaffenbuch"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property BuchColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuch
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property LfdNrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLfdNr
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property WaffenbezeichnungColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWaffenbezeichnung
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property WaffennummerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWaffennummer
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property WaffenartColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWaffenart
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property WaffenherstellerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWaffenhersteller
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property WaffenfabrikatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWaffenfabrikat
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property WaffenkaliberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWaffenkaliber
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property ZustandColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZustand
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property WaffenzusaetzeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWaffenzusaetze
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property WaffenbemerkungColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWaffenbemerkung
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property EingangsdatumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEingangsdatum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property EingangsbemerkungColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEingangsbemerkung
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property AusgangsdatumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAusgangsdatum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property AusgangsbemerkungColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAusgangsbemerkung
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Ueberlasser_AnredeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUeberlasser_Anrede
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Ueberlasser_NachnameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUeberlasser_Nachname
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Ueberlasser_VornameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUeberlasser_Vorname
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Ueberlasser_GeburtsdatumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUeberlasser_Geburtsdatum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Ueberlasser_StrasseColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUeberlasser_Strasse
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Ueberlasser_PLZColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUeberlasser_PLZ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Ueberlasser_OrtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUeberlasser_Ort
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Ueberlasser_LandColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUeberlasser_Land
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Ueberlasser_EWBColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUeberlasser_EWB
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Ueberlasser_EWB_NummerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUeberlasser_EWB_Nummer
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Ueberlasser_EWB_GueltigVonColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUeberlasser_EWB_GueltigVon
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Ueberlasser_EWB_GueltigBisColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUeberlasser_EWB_GueltigBis
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Ueberlasser_EWB_AusstellungsbehoerdeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUeberlasser_EWB_Ausstellungsbehoerde
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Ueberlasser_EWB_AusstellungsdatumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUeberlasser_EWB_Ausstellungsdatum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Ueberlasser_EWB_LfdNrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUeberlasser_EWB_LfdNr
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Erwerber_AnredeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnErwerber_Anrede
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Erwerber_NachnameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnErwerber_Nachname
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Erwerber_VornameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnErwerber_Vorname
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Erwerber_GeburtsdatumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnErwerber_Geburtsdatum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Erwerber_GeburtsortColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnErwerber_Geburtsort
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Erwerber_StrasseColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnErwerber_Strasse
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Erwerber_PLZColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnErwerber_PLZ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Erwerber_OrtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnErwerber_Ort
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Erwerber_LandColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnErwerber_Land
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Erwerber_EWBColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnErwerber_EWB
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Erwerber_EWB_NummerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnErwerber_EWB_Nummer
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Erwerber_EWB_GueltigVonColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnErwerber_EWB_GueltigVon
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Erwerber_EWB_GueltigBisColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnErwerber_EWB_GueltigBis
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Erwerber_EWB_AusstellungsbehoerdeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnErwerber_EWB_Ausstellungsbehoerde
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Erwerber_EWB_AusstellungsdatumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnErwerber_EWB_Ausstellungsdatum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Erwerber_EWB_LfdNrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnErwerber_EWB_LfdNr
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property BeschossenColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBeschossen
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property BeschussamtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBeschussamt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property BeschussdatumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBeschussdatum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property MeldebehoerdeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMeldebehoerde
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property ErstelltAmColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnErstelltAm
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property GeaendertAmColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGeaendertAm
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property ProtokollColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProtokoll
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property MemoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMemo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property KategorieColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKategorie
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property PulvertypColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPulvertyp
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property PulverformColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPulverform
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property DifferenzbestKzColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDifferenzbestKz
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Expr1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnExpr1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As EVBEVIOWaHaWaffenbuchRow
            Get
                Return CType(Me.Rows(index),EVBEVIOWaHaWaffenbuchRow)
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Class EVBEVIOWaHaWaffenbuchRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As EVBEVIOWaHaWaffenbuchRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New(ByVal row As EVBEVIOWaHaWaffenbuchRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Row() As EVBEVIOWaHaWaffenbuchRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class
