'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("dsIxsaTorPulverbuch20"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public Class dsIxsaTorPulverbuch20
    Inherits Global.System.Data.DataSet
    
    Private tableEVBEVIOWaHaPulverbuch20 As EVBEVIOWaHaPulverbuch20DataTable
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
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
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("EVBEVIOWaHaPulverbuch20")) Is Nothing) Then
                MyBase.Tables.Add(New EVBEVIOWaHaPulverbuch20DataTable(ds.Tables("EVBEVIOWaHaPulverbuch20")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property EVBEVIOWaHaPulverbuch20() As EVBEVIOWaHaPulverbuch20DataTable
        Get
            Return Me.tableEVBEVIOWaHaPulverbuch20
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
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
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As dsIxsaTorPulverbuch20 = CType(MyBase.Clone,dsIxsaTorPulverbuch20)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("EVBEVIOWaHaPulverbuch20")) Is Nothing) Then
                MyBase.Tables.Add(New EVBEVIOWaHaPulverbuch20DataTable(ds.Tables("EVBEVIOWaHaPulverbuch20")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableEVBEVIOWaHaPulverbuch20 = CType(MyBase.Tables("EVBEVIOWaHaPulverbuch20"),EVBEVIOWaHaPulverbuch20DataTable)
        If (initTable = true) Then
            If (Not (Me.tableEVBEVIOWaHaPulverbuch20) Is Nothing) Then
                Me.tableEVBEVIOWaHaPulverbuch20.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "dsIxsaTorPulverbuch20"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/dsIxsaTorPulverbuch20.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableEVBEVIOWaHaPulverbuch20 = New EVBEVIOWaHaPulverbuch20DataTable()
        MyBase.Tables.Add(Me.tableEVBEVIOWaHaPulverbuch20)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeEVBEVIOWaHaPulverbuch20() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As dsIxsaTorPulverbuch20 = New dsIxsaTorPulverbuch20()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        If xs.Contains(dsSchema.TargetNamespace) Then
            Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Try 
                Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                dsSchema.Write(s1)
                Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                Do While schemas.MoveNext
                    schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                    s2.SetLength(0)
                    schema.Write(s2)
                    If (s1.Length = s2.Length) Then
                        s1.Position = 0
                        s2.Position = 0
                        
                        Do While ((s1.Position <> s1.Length)  _
                                    AndAlso (s1.ReadByte = s2.ReadByte))
                            
                            
                        Loop
                        If (s1.Position = s1.Length) Then
                            Return type
                        End If
                    End If
                    
                Loop
            Finally
                If (Not (s1) Is Nothing) Then
                    s1.Close
                End If
                If (Not (s2) Is Nothing) Then
                    s2.Close
                End If
            End Try
        End If
        xs.Add(dsSchema)
        Return type
    End Function
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub EVBEVIOWaHaPulverbuch20RowChangeEventHandler(ByVal sender As Object, ByVal e As EVBEVIOWaHaPulverbuch20RowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class EVBEVIOWaHaPulverbuch20DataTable
        Inherits Global.System.Data.TypedTableBase(Of EVBEVIOWaHaPulverbuch20Row)
        
        Private columnBuch As Global.System.Data.DataColumn
        
        Private columnLfdNr As Global.System.Data.DataColumn
        
        Private columnPulverbezeichnung As Global.System.Data.DataColumn
        
        Private columnPulvercode As Global.System.Data.DataColumn
        
        Private columnHerstellungsjahr As Global.System.Data.DataColumn
        
        Private columnGewicht As Global.System.Data.DataColumn
        
        Private columnEingangsdatum As Global.System.Data.DataColumn
        
        Private columnEingangsbemerkung As Global.System.Data.DataColumn
        
        Private columnAusgangsdatum As Global.System.Data.DataColumn
        
        Private columnAusgangsbemerkung As Global.System.Data.DataColumn
        
        Private columnUeberlasser_Anrede As Global.System.Data.DataColumn
        
        Private columnUeberlasser_Nachname As Global.System.Data.DataColumn
        
        Private columnUeberlasser_Vorname As Global.System.Data.DataColumn
        
        Private columnUeberlasser_Geburtsdatum As Global.System.Data.DataColumn
        
        Private columnUeberlasser_Geburtsort As Global.System.Data.DataColumn
        
        Private columnUeberlasser_Strasse As Global.System.Data.DataColumn
        
        Private columnUeberlasser_PLZ As Global.System.Data.DataColumn
        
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
        
        Private columnErwerber_EWB_GueltigVon As Global.System.Data.DataColumn
        
        Private columnErwerber_EWB_GueltigBis As Global.System.Data.DataColumn
        
        Private columnErwerber_EWB_Ausstellungsbehoerde As Global.System.Data.DataColumn
        
        Private columnErwerber_EWB_Ausstellungsdatum As Global.System.Data.DataColumn
        
        Private columnErwerber_EWB_LfdNr As Global.System.Data.DataColumn
        
        Private columnErstelltAm As Global.System.Data.DataColumn
        
        Private columnGeaendertAm As Global.System.Data.DataColumn
        
        Private columnProtokoll As Global.System.Data.DataColumn
        
        Private columnMemo As Global.System.Data.DataColumn
        
        Private columnPulvertyp As Global.System.Data.DataColumn
        
        Private columnPulverform As Global.System.Data.DataColumn
        
        Private columnUeberlasser_Firma As Global.System.Data.DataColumn
        
        Private columnErwerber_Firma As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "EVBEVIOWaHaPulverbuch20"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property BuchColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuch
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property LfdNrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLfdNr
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PulverbezeichnungColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPulverbezeichnung
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PulvercodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPulvercode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property HerstellungsjahrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHerstellungsjahr
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property GewichtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGewicht
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property EingangsdatumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEingangsdatum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property EingangsbemerkungColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEingangsbemerkung
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AusgangsdatumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAusgangsdatum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AusgangsbemerkungColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAusgangsbemerkung
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Ueberlasser_AnredeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUeberlasser_Anrede
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Ueberlasser_NachnameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUeberlasser_Nachname
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Ueberlasser_VornameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUeberlasser_Vorname
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Ueberlasser_GeburtsdatumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUeberlasser_Geburtsdatum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Ueberlasser_GeburtsortColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUeberlasser_Geburtsort
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Ueberlasser_StrasseColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUeberlasser_Strasse
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Ueberlasser_PLZColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUeberlasser_PLZ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Ueberlasser_LandColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUeberlasser_Land
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Ueberlasser_EWBColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUeberlasser_EWB
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Ueberlasser_EWB_NummerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUeberlasser_EWB_Nummer
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Ueberlasser_EWB_GueltigVonColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUeberlasser_EWB_GueltigVon
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Ueberlasser_EWB_GueltigBisColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUeberlasser_EWB_GueltigBis
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Ueberlasser_EWB_AusstellungsbehoerdeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUeberlasser_EWB_Ausstellungsbehoerde
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Ueberlasser_EWB_AusstellungsdatumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUeberlasser_EWB_Ausstellungsdatum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Ueberlasser_EWB_LfdNrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUeberlasser_EWB_LfdNr
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Erwerber_AnredeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnErwerber_Anrede
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Erwerber_NachnameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnErwerber_Nachname
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Erwerber_VornameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnErwerber_Vorname
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Erwerber_GeburtsdatumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnErwerber_Geburtsdatum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Erwerber_GeburtsortColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnErwerber_Geburtsort
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Erwerber_StrasseColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnErwerber_Strasse
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Erwerber_PLZColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnErwerber_PLZ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Erwerber_OrtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnErwerber_Ort
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Erwerber_LandColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnErwerber_Land
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Erwerber_EWBColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnErwerber_EWB
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Erwerber_EWB_GueltigVonColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnErwerber_EWB_GueltigVon
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Erwerber_EWB_GueltigBisColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnErwerber_EWB_GueltigBis
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Erwerber_EWB_AusstellungsbehoerdeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnErwerber_EWB_Ausstellungsbehoerde
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Erwerber_EWB_AusstellungsdatumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnErwerber_EWB_Ausstellungsdatum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Erwerber_EWB_LfdNrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnErwerber_EWB_LfdNr
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ErstelltAmColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnErstelltAm
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property GeaendertAmColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGeaendertAm
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ProtokollColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProtokoll
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MemoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMemo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PulvertypColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPulvertyp
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PulverformColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPulverform
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Ueberlasser_FirmaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUeberlasser_Firma
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Erwerber_FirmaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnErwerber_Firma
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As EVBEVIOWaHaPulverbuch20Row
            Get
                Return CType(Me.Rows(index),EVBEVIOWaHaPulverbuch20Row)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event EVBEVIOWaHaPulverbuch20RowChanging As EVBEVIOWaHaPulverbuch20RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event EVBEVIOWaHaPulverbuch20RowChanged As EVBEVIOWaHaPulverbuch20RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event EVBEVIOWaHaPulverbuch20RowDeleting As EVBEVIOWaHaPulverbuch20RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event EVBEVIOWaHaPulverbuch20RowDeleted As EVBEVIOWaHaPulverbuch20RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddEVBEVIOWaHaPulverbuch20Row(ByVal row As EVBEVIOWaHaPulverbuch20Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddEVBEVIOWaHaPulverbuch20Row(ByVal Buch As String, ByVal LfdNr As Integer, ByVal Pulverbezeichnung As String, ByVal Pulvercode As String, ByVal Herstellungsjahr As String, ByVal Gewicht As Decimal, ByVal Eingangsdatum As Date, ByVal Eingangsbemerkung As String, ByVal Ausgangsdatum As Date, ByVal Ausgangsbemerkung As String, ByVal Ueberlasser_Anrede As String, ByVal Ueberlasser_Nachname As String, ByVal Ueberlasser_Vorname As String, ByVal Ueberlasser_Geburtsdatum As Date, ByVal Ueberlasser_Geburtsort As String, ByVal Ueberlasser_Strasse As String, ByVal Ueberlasser_PLZ As String, ByVal Ueberlasser_Land As String, ByVal Ueberlasser_EWB As String, ByVal Ueberlasser_EWB_Nummer As String, ByVal Ueberlasser_EWB_GueltigVon As Date, ByVal Ueberlasser_EWB_GueltigBis As Date, ByVal Ueberlasser_EWB_Ausstellungsbehoerde As String, ByVal Ueberlasser_EWB_Ausstellungsdatum As Date, ByVal Ueberlasser_EWB_LfdNr As String, ByVal Erwerber_Anrede As String, ByVal Erwerber_Nachname As String, ByVal Erwerber_Vorname As String, ByVal Erwerber_Geburtsdatum As Date, ByVal Erwerber_Geburtsort As String, ByVal Erwerber_Strasse As String, ByVal Erwerber_PLZ As String, ByVal Erwerber_Ort As String, ByVal Erwerber_Land As String, ByVal Erwerber_EWB As String, ByVal Erwerber_EWB_GueltigVon As Date, ByVal Erwerber_EWB_GueltigBis As Date, ByVal Erwerber_EWB_Ausstellungsbehoerde As String, ByVal Erwerber_EWB_Ausstellungsdatum As Date, ByVal Erwerber_EWB_LfdNr As String, ByVal ErstelltAm As Date, ByVal GeaendertAm As Date, ByVal Protokoll As String, ByVal Memo As String, ByVal Pulvertyp As String, ByVal Pulverform As String, ByVal Ueberlasser_Firma As String, ByVal Erwerber_Firma As String) As EVBEVIOWaHaPulverbuch20Row
            Dim rowEVBEVIOWaHaPulverbuch20Row As EVBEVIOWaHaPulverbuch20Row = CType(Me.NewRow,EVBEVIOWaHaPulverbuch20Row)
            Dim columnValuesArray() As Object = New Object() {Buch, LfdNr, Pulverbezeichnung, Pulvercode, Herstellungsjahr, Gewicht, Eingangsdatum, Eingangsbemerkung, Ausgangsdatum, Ausgangsbemerkung, Ueberlasser_Anrede, Ueberlasser_Nachname, Ueberlasser_Vorname, Ueberlasser_Geburtsdatum, Ueberlasser_Geburtsort, Ueberlasser_Strasse, Ueberlasser_PLZ, Ueberlasser_Land, Ueberlasser_EWB, Ueberlasser_EWB_Nummer, Ueberlasser_EWB_GueltigVon, Ueberlasser_EWB_GueltigBis, Ueberlasser_EWB_Ausstellungsbehoerde, Ueberlasser_EWB_Ausstellungsdatum, Ueberlasser_EWB_LfdNr, Erwerber_Anrede, Erwerber_Nachname, Erwerber_Vorname, Erwerber_Geburtsdatum, Erwerber_Geburtsort, Erwerber_Strasse, Erwerber_PLZ, Erwerber_Ort, Erwerber_Land, Erwerber_EWB, Erwerber_EWB_GueltigVon, Erwerber_EWB_GueltigBis, Erwerber_EWB_Ausstellungsbehoerde, Erwerber_EWB_Ausstellungsdatum, Erwerber_EWB_LfdNr, ErstelltAm, GeaendertAm, Protokoll, Memo, Pulvertyp, Pulverform, Ueberlasser_Firma, Erwerber_Firma}
            rowEVBEVIOWaHaPulverbuch20Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowEVBEVIOWaHaPulverbuch20Row)
            Return rowEVBEVIOWaHaPulverbuch20Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByBuchLfdNr(ByVal Buch As String, ByVal LfdNr As Integer) As EVBEVIOWaHaPulverbuch20Row
            Return CType(Me.Rows.Find(New Object() {Buch, LfdNr}),EVBEVIOWaHaPulverbuch20Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As EVBEVIOWaHaPulverbuch20DataTable = CType(MyBase.Clone,EVBEVIOWaHaPulverbuch20DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New EVBEVIOWaHaPulverbuch20DataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnBuch = MyBase.Columns("Buch")
            Me.columnLfdNr = MyBase.Columns("LfdNr")
            Me.columnPulverbezeichnung = MyBase.Columns("Pulverbezeichnung")
            Me.columnPulvercode = MyBase.Columns("Pulvercode")
            Me.columnHerstellungsjahr = MyBase.Columns("Herstellungsjahr")
            Me.columnGewicht = MyBase.Columns("Gewicht")
            Me.columnEingangsdatum = MyBase.Columns("Eingangsdatum")
            Me.columnEingangsbemerkung = MyBase.Columns("Eingangsbemerkung")
            Me.columnAusgangsdatum = MyBase.Columns("Ausgangsdatum")
            Me.columnAusgangsbemerkung = MyBase.Columns("Ausgangsbemerkung")
            Me.columnUeberlasser_Anrede = MyBase.Columns("Ueberlasser_Anrede")
            Me.columnUeberlasser_Nachname = MyBase.Columns("Ueberlasser_Nachname")
            Me.columnUeberlasser_Vorname = MyBase.Columns("Ueberlasser_Vorname")
            Me.columnUeberlasser_Geburtsdatum = MyBase.Columns("Ueberlasser_Geburtsdatum")
            Me.columnUeberlasser_Geburtsort = MyBase.Columns("Ueberlasser_Geburtsort")
            Me.columnUeberlasser_Strasse = MyBase.Columns("Ueberlasser_Strasse")
            Me.columnUeberlasser_PLZ = MyBase.Columns("Ueberlasser_PLZ")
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
            Me.columnErwerber_EWB_GueltigVon = MyBase.Columns("Erwerber_EWB_GueltigVon")
            Me.columnErwerber_EWB_GueltigBis = MyBase.Columns("Erwerber_EWB_GueltigBis")
            Me.columnErwerber_EWB_Ausstellungsbehoerde = MyBase.Columns("Erwerber_EWB_Ausstellungsbehoerde")
            Me.columnErwerber_EWB_Ausstellungsdatum = MyBase.Columns("Erwerber_EWB_Ausstellungsdatum")
            Me.columnErwerber_EWB_LfdNr = MyBase.Columns("Erwerber_EWB_LfdNr")
            Me.columnErstelltAm = MyBase.Columns("ErstelltAm")
            Me.columnGeaendertAm = MyBase.Columns("GeaendertAm")
            Me.columnProtokoll = MyBase.Columns("Protokoll")
            Me.columnMemo = MyBase.Columns("Memo")
            Me.columnPulvertyp = MyBase.Columns("Pulvertyp")
            Me.columnPulverform = MyBase.Columns("Pulverform")
            Me.columnUeberlasser_Firma = MyBase.Columns("Ueberlasser_Firma")
            Me.columnErwerber_Firma = MyBase.Columns("Erwerber_Firma")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnBuch = New Global.System.Data.DataColumn("Buch", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBuch)
            Me.columnLfdNr = New Global.System.Data.DataColumn("LfdNr", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLfdNr)
            Me.columnPulverbezeichnung = New Global.System.Data.DataColumn("Pulverbezeichnung", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPulverbezeichnung)
            Me.columnPulvercode = New Global.System.Data.DataColumn("Pulvercode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPulvercode)
            Me.columnHerstellungsjahr = New Global.System.Data.DataColumn("Herstellungsjahr", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHerstellungsjahr)
            Me.columnGewicht = New Global.System.Data.DataColumn("Gewicht", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGewicht)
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
            Me.columnUeberlasser_Geburtsort = New Global.System.Data.DataColumn("Ueberlasser_Geburtsort", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUeberlasser_Geburtsort)
            Me.columnUeberlasser_Strasse = New Global.System.Data.DataColumn("Ueberlasser_Strasse", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUeberlasser_Strasse)
            Me.columnUeberlasser_PLZ = New Global.System.Data.DataColumn("Ueberlasser_PLZ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUeberlasser_PLZ)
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
            Me.columnErstelltAm = New Global.System.Data.DataColumn("ErstelltAm", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnErstelltAm)
            Me.columnGeaendertAm = New Global.System.Data.DataColumn("GeaendertAm", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGeaendertAm)
            Me.columnProtokoll = New Global.System.Data.DataColumn("Protokoll", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProtokoll)
            Me.columnMemo = New Global.System.Data.DataColumn("Memo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMemo)
            Me.columnPulvertyp = New Global.System.Data.DataColumn("Pulvertyp", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPulvertyp)
            Me.columnPulverform = New Global.System.Data.DataColumn("Pulverform", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPulverform)
            Me.columnUeberlasser_Firma = New Global.System.Data.DataColumn("Ueberlasser_Firma", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUeberlasser_Firma)
            Me.columnErwerber_Firma = New Global.System.Data.DataColumn("Erwerber_Firma", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnErwerber_Firma)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnBuch, Me.columnLfdNr}, true))
            Me.columnBuch.AllowDBNull = false
            Me.columnBuch.MaxLength = 20
            Me.columnLfdNr.AllowDBNull = false
            Me.columnPulverbezeichnung.MaxLength = 100
            Me.columnPulvercode.MaxLength = 100
            Me.columnHerstellungsjahr.MaxLength = 50
            Me.columnEingangsbemerkung.MaxLength = 2147483647
            Me.columnAusgangsbemerkung.MaxLength = 2147483647
            Me.columnUeberlasser_Anrede.MaxLength = 15
            Me.columnUeberlasser_Nachname.MaxLength = 100
            Me.columnUeberlasser_Vorname.MaxLength = 100
            Me.columnUeberlasser_Geburtsort.MaxLength = 100
            Me.columnUeberlasser_Strasse.MaxLength = 100
            Me.columnUeberlasser_PLZ.MaxLength = 10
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
            Me.columnErwerber_EWB_Ausstellungsbehoerde.MaxLength = 100
            Me.columnErwerber_EWB_LfdNr.MaxLength = 10
            Me.columnProtokoll.MaxLength = 2147483647
            Me.columnMemo.MaxLength = 2147483647
            Me.columnPulvertyp.MaxLength = 100
            Me.columnPulverform.MaxLength = 100
            Me.columnUeberlasser_Firma.MaxLength = 100
            Me.columnErwerber_Firma.MaxLength = 100
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewEVBEVIOWaHaPulverbuch20Row() As EVBEVIOWaHaPulverbuch20Row
            Return CType(Me.NewRow,EVBEVIOWaHaPulverbuch20Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New EVBEVIOWaHaPulverbuch20Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(EVBEVIOWaHaPulverbuch20Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent EVBEVIOWaHaPulverbuch20RowChanged(Me, New EVBEVIOWaHaPulverbuch20RowChangeEvent(CType(e.Row,EVBEVIOWaHaPulverbuch20Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent EVBEVIOWaHaPulverbuch20RowChanging(Me, New EVBEVIOWaHaPulverbuch20RowChangeEvent(CType(e.Row,EVBEVIOWaHaPulverbuch20Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent EVBEVIOWaHaPulverbuch20RowDeleted(Me, New EVBEVIOWaHaPulverbuch20RowChangeEvent(CType(e.Row,EVBEVIOWaHaPulverbuch20Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent EVBEVIOWaHaPulverbuch20RowDeleting(Me, New EVBEVIOWaHaPulverbuch20RowChangeEvent(CType(e.Row,EVBEVIOWaHaPulverbuch20Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveEVBEVIOWaHaPulverbuch20Row(ByVal row As EVBEVIOWaHaPulverbuch20Row)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsIxsaTorPulverbuch20 = New dsIxsaTorPulverbuch20()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "EVBEVIOWaHaPulverbuch20DataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class EVBEVIOWaHaPulverbuch20Row
        Inherits Global.System.Data.DataRow
        
        Private tableEVBEVIOWaHaPulverbuch20 As EVBEVIOWaHaPulverbuch20DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableEVBEVIOWaHaPulverbuch20 = CType(Me.Table,EVBEVIOWaHaPulverbuch20DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Buch() As String
            Get
                Return CType(Me(Me.tableEVBEVIOWaHaPulverbuch20.BuchColumn),String)
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaPulverbuch20.BuchColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LfdNr() As Integer
            Get
                Return CType(Me(Me.tableEVBEVIOWaHaPulverbuch20.LfdNrColumn),Integer)
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaPulverbuch20.LfdNrColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Pulverbezeichnung() As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaPulverbuch20.PulverbezeichnungColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Pulverbezeichnung in Tabelle EVBEVIOWaHaPulverbuch20 ist DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaPulverbuch20.PulverbezeichnungColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Pulvercode() As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaPulverbuch20.PulvercodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Pulvercode in Tabelle EVBEVIOWaHaPulverbuch20 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaPulverbuch20.PulvercodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Herstellungsjahr() As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaPulverbuch20.HerstellungsjahrColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Herstellungsjahr in Tabelle EVBEVIOWaHaPulverbuch20 ist DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaPulverbuch20.HerstellungsjahrColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Gewicht() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaPulverbuch20.GewichtColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Gewicht in Tabelle EVBEVIOWaHaPulverbuch20 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaPulverbuch20.GewichtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Eingangsdatum() As Date
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaPulverbuch20.EingangsdatumColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Eingangsdatum in Tabelle EVBEVIOWaHaPulverbuch20 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaPulverbuch20.EingangsdatumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Eingangsbemerkung() As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaPulverbuch20.EingangsbemerkungColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Eingangsbemerkung in Tabelle EVBEVIOWaHaPulverbuch20 ist DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaPulverbuch20.EingangsbemerkungColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Ausgangsdatum() As Date
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaPulverbuch20.AusgangsdatumColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Ausgangsdatum in Tabelle EVBEVIOWaHaPulverbuch20 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaPulverbuch20.AusgangsdatumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Ausgangsbemerkung() As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaPulverbuch20.AusgangsbemerkungColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Ausgangsbemerkung in Tabelle EVBEVIOWaHaPulverbuch20 ist DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaPulverbuch20.AusgangsbemerkungColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Ueberlasser_Anrede() As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaPulverbuch20.Ueberlasser_AnredeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Ueberlasser_Anrede in Tabelle EVBEVIOWaHaPulverbuch20 ist DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaPulverbuch20.Ueberlasser_AnredeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Ueberlasser_Nachname() As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaPulverbuch20.Ueberlasser_NachnameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Ueberlasser_Nachname in Tabelle EVBEVIOWaHaPulverbuch20 ist DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaPulverbuch20.Ueberlasser_NachnameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Ueberlasser_Vorname() As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaPulverbuch20.Ueberlasser_VornameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Ueberlasser_Vorname in Tabelle EVBEVIOWaHaPulverbuch20 ist DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaPulverbuch20.Ueberlasser_VornameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Ueberlasser_Geburtsdatum() As Date
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaPulverbuch20.Ueberlasser_GeburtsdatumColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Ueberlasser_Geburtsdatum in Tabelle EVBEVIOWaHaPulverbuch20 is"& _ 
                            "t DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaPulverbuch20.Ueberlasser_GeburtsdatumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Ueberlasser_Geburtsort() As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaPulverbuch20.Ueberlasser_GeburtsortColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Ueberlasser_Geburtsort in Tabelle EVBEVIOWaHaPulverbuch20 ist "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaPulverbuch20.Ueberlasser_GeburtsortColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Ueberlasser_Strasse() As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaPulverbuch20.Ueberlasser_StrasseColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Ueberlasser_Strasse in Tabelle EVBEVIOWaHaPulverbuch20 ist DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaPulverbuch20.Ueberlasser_StrasseColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Ueberlasser_PLZ() As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaPulverbuch20.Ueberlasser_PLZColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Ueberlasser_PLZ in Tabelle EVBEVIOWaHaPulverbuch20 ist DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaPulverbuch20.Ueberlasser_PLZColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Ueberlasser_Land() As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaPulverbuch20.Ueberlasser_LandColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Ueberlasser_Land in Tabelle EVBEVIOWaHaPulverbuch20 ist DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaPulverbuch20.Ueberlasser_LandColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Ueberlasser_EWB() As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaPulverbuch20.Ueberlasser_EWBColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Ueberlasser_EWB in Tabelle EVBEVIOWaHaPulverbuch20 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaPulverbuch20.Ueberlasser_EWBColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Ueberlasser_EWB_Nummer() As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaPulverbuch20.Ueberlasser_EWB_NummerColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Ueberlasser_EWB_Nummer in Tabelle EVBEVIOWaHaPulverbuch20 ist "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaPulverbuch20.Ueberlasser_EWB_NummerColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Ueberlasser_EWB_GueltigVon() As Date
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaPulverbuch20.Ueberlasser_EWB_GueltigVonColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Ueberlasser_EWB_GueltigVon in Tabelle EVBEVIOWaHaPulverbuch20 "& _ 
                            "ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaPulverbuch20.Ueberlasser_EWB_GueltigVonColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Ueberlasser_EWB_GueltigBis() As Date
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaPulverbuch20.Ueberlasser_EWB_GueltigBisColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Ueberlasser_EWB_GueltigBis in Tabelle EVBEVIOWaHaPulverbuch20 i"& _ 
                            "st DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaPulverbuch20.Ueberlasser_EWB_GueltigBisColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Ueberlasser_EWB_Ausstellungsbehoerde() As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaPulverbuch20.Ueberlasser_EWB_AusstellungsbehoerdeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Ueberlasser_EWB_Ausstellungsbehoerde in Tabelle EVBEVIOWaHaPul"& _ 
                            "verbuch20 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaPulverbuch20.Ueberlasser_EWB_AusstellungsbehoerdeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Ueberlasser_EWB_Ausstellungsdatum() As Date
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaPulverbuch20.Ueberlasser_EWB_AusstellungsdatumColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Ueberlasser_EWB_Ausstellungsdatum in Tabelle EVBEVIOWaHaPulverb"& _ 
                            "uch20 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaPulverbuch20.Ueberlasser_EWB_AusstellungsdatumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Ueberlasser_EWB_LfdNr() As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaPulverbuch20.Ueberlasser_EWB_LfdNrColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Ueberlasser_EWB_LfdNr in Tabelle EVBEVIOWaHaPulverbuch20 ist DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaPulverbuch20.Ueberlasser_EWB_LfdNrColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Erwerber_Anrede() As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaPulverbuch20.Erwerber_AnredeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Erwerber_Anrede in Tabelle EVBEVIOWaHaPulverbuch20 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaPulverbuch20.Erwerber_AnredeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Erwerber_Nachname() As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaPulverbuch20.Erwerber_NachnameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Erwerber_Nachname in Tabelle EVBEVIOWaHaPulverbuch20 ist DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaPulverbuch20.Erwerber_NachnameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Erwerber_Vorname() As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaPulverbuch20.Erwerber_VornameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Erwerber_Vorname in Tabelle EVBEVIOWaHaPulverbuch20 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaPulverbuch20.Erwerber_VornameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Erwerber_Geburtsdatum() As Date
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaPulverbuch20.Erwerber_GeburtsdatumColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Erwerber_Geburtsdatum in Tabelle EVBEVIOWaHaPulverbuch20 ist D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaPulverbuch20.Erwerber_GeburtsdatumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Erwerber_Geburtsort() As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaPulverbuch20.Erwerber_GeburtsortColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Erwerber_Geburtsort in Tabelle EVBEVIOWaHaPulverbuch20 ist DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaPulverbuch20.Erwerber_GeburtsortColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Erwerber_Strasse() As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaPulverbuch20.Erwerber_StrasseColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Erwerber_Strasse in Tabelle EVBEVIOWaHaPulverbuch20 ist DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaPulverbuch20.Erwerber_StrasseColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Erwerber_PLZ() As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaPulverbuch20.Erwerber_PLZColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Erwerber_PLZ in Tabelle EVBEVIOWaHaPulverbuch20 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaPulverbuch20.Erwerber_PLZColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Erwerber_Ort() As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaPulverbuch20.Erwerber_OrtColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Erwerber_Ort in Tabelle EVBEVIOWaHaPulverbuch20 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaPulverbuch20.Erwerber_OrtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Erwerber_Land() As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaPulverbuch20.Erwerber_LandColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Erwerber_Land in Tabelle EVBEVIOWaHaPulverbuch20 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaPulverbuch20.Erwerber_LandColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Erwerber_EWB() As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaPulverbuch20.Erwerber_EWBColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Erwerber_EWB in Tabelle EVBEVIOWaHaPulverbuch20 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaPulverbuch20.Erwerber_EWBColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Erwerber_EWB_GueltigVon() As Date
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaPulverbuch20.Erwerber_EWB_GueltigVonColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Erwerber_EWB_GueltigVon in Tabelle EVBEVIOWaHaPulverbuch20 ist "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaPulverbuch20.Erwerber_EWB_GueltigVonColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Erwerber_EWB_GueltigBis() As Date
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaPulverbuch20.Erwerber_EWB_GueltigBisColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Erwerber_EWB_GueltigBis in Tabelle EVBEVIOWaHaPulverbuch20 ist "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaPulverbuch20.Erwerber_EWB_GueltigBisColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Erwerber_EWB_Ausstellungsbehoerde() As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaPulverbuch20.Erwerber_EWB_AusstellungsbehoerdeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Erwerber_EWB_Ausstellungsbehoerde in Tabelle EVBEVIOWaHaPulverb"& _ 
                            "uch20 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaPulverbuch20.Erwerber_EWB_AusstellungsbehoerdeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Erwerber_EWB_Ausstellungsdatum() As Date
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaPulverbuch20.Erwerber_EWB_AusstellungsdatumColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Erwerber_EWB_Ausstellungsdatum in Tabelle EVBEVIOWaHaPulverbuc"& _ 
                            "h20 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaPulverbuch20.Erwerber_EWB_AusstellungsdatumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Erwerber_EWB_LfdNr() As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaPulverbuch20.Erwerber_EWB_LfdNrColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Erwerber_EWB_LfdNr in Tabelle EVBEVIOWaHaPulverbuch20 ist DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaPulverbuch20.Erwerber_EWB_LfdNrColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ErstelltAm() As Date
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaPulverbuch20.ErstelltAmColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte ErstelltAm in Tabelle EVBEVIOWaHaPulverbuch20 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaPulverbuch20.ErstelltAmColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property GeaendertAm() As Date
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaPulverbuch20.GeaendertAmColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte GeaendertAm in Tabelle EVBEVIOWaHaPulverbuch20 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaPulverbuch20.GeaendertAmColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Protokoll() As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaPulverbuch20.ProtokollColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Protokoll in Tabelle EVBEVIOWaHaPulverbuch20 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaPulverbuch20.ProtokollColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Memo() As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaPulverbuch20.MemoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Memo in Tabelle EVBEVIOWaHaPulverbuch20 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaPulverbuch20.MemoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Pulvertyp() As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaPulverbuch20.PulvertypColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Pulvertyp in Tabelle EVBEVIOWaHaPulverbuch20 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaPulverbuch20.PulvertypColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Pulverform() As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaPulverbuch20.PulverformColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Pulverform in Tabelle EVBEVIOWaHaPulverbuch20 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaPulverbuch20.PulverformColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Ueberlasser_Firma() As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaPulverbuch20.Ueberlasser_FirmaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Ueberlasser_Firma in Tabelle EVBEVIOWaHaPulverbuch20 ist DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaPulverbuch20.Ueberlasser_FirmaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Erwerber_Firma() As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaPulverbuch20.Erwerber_FirmaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Erwerber_Firma in Tabelle EVBEVIOWaHaPulverbuch20 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaPulverbuch20.Erwerber_FirmaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPulverbezeichnungNull() As Boolean
            Return Me.IsNull(Me.tableEVBEVIOWaHaPulverbuch20.PulverbezeichnungColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPulverbezeichnungNull()
            Me(Me.tableEVBEVIOWaHaPulverbuch20.PulverbezeichnungColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPulvercodeNull() As Boolean
            Return Me.IsNull(Me.tableEVBEVIOWaHaPulverbuch20.PulvercodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPulvercodeNull()
            Me(Me.tableEVBEVIOWaHaPulverbuch20.PulvercodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsHerstellungsjahrNull() As Boolean
            Return Me.IsNull(Me.tableEVBEVIOWaHaPulverbuch20.HerstellungsjahrColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetHerstellungsjahrNull()
            Me(Me.tableEVBEVIOWaHaPulverbuch20.HerstellungsjahrColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsGewichtNull() As Boolean
            Return Me.IsNull(Me.tableEVBEVIOWaHaPulverbuch20.GewichtColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetGewichtNull()
            Me(Me.tableEVBEVIOWaHaPulverbuch20.GewichtColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsEingangsdatumNull() As Boolean
            Return Me.IsNull(Me.tableEVBEVIOWaHaPulverbuch20.EingangsdatumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetEingangsdatumNull()
            Me(Me.tableEVBEVIOWaHaPulverbuch20.EingangsdatumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsEingangsbemerkungNull() As Boolean
            Return Me.IsNull(Me.tableEVBEVIOWaHaPulverbuch20.EingangsbemerkungColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetEingangsbemerkungNull()
            Me(Me.tableEVBEVIOWaHaPulverbuch20.EingangsbemerkungColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsAusgangsdatumNull() As Boolean
            Return Me.IsNull(Me.tableEVBEVIOWaHaPulverbuch20.AusgangsdatumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetAusgangsdatumNull()
            Me(Me.tableEVBEVIOWaHaPulverbuch20.AusgangsdatumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsAusgangsbemerkungNull() As Boolean
            Return Me.IsNull(Me.tableEVBEVIOWaHaPulverbuch20.AusgangsbemerkungColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetAusgangsbemerkungNull()
            Me(Me.tableEVBEVIOWaHaPulverbuch20.AusgangsbemerkungColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsUeberlasser_AnredeNull() As Boolean
            Return Me.IsNull(Me.tableEVBEVIOWaHaPulverbuch20.Ueberlasser_AnredeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetUeberlasser_AnredeNull()
            Me(Me.tableEVBEVIOWaHaPulverbuch20.Ueberlasser_AnredeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsUeberlasser_NachnameNull() As Boolean
            Return Me.IsNull(Me.tableEVBEVIOWaHaPulverbuch20.Ueberlasser_NachnameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetUeberlasser_NachnameNull()
            Me(Me.tableEVBEVIOWaHaPulverbuch20.Ueberlasser_NachnameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsUeberlasser_VornameNull() As Boolean
            Return Me.IsNull(Me.tableEVBEVIOWaHaPulverbuch20.Ueberlasser_VornameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetUeberlasser_VornameNull()
            Me(Me.tableEVBEVIOWaHaPulverbuch20.Ueberlasser_VornameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsUeberlasser_GeburtsdatumNull() As Boolean
            Return Me.IsNull(Me.tableEVBEVIOWaHaPulverbuch20.Ueberlasser_GeburtsdatumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetUeberlasser_GeburtsdatumNull()
            Me(Me.tableEVBEVIOWaHaPulverbuch20.Ueberlasser_GeburtsdatumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsUeberlasser_GeburtsortNull() As Boolean
            Return Me.IsNull(Me.tableEVBEVIOWaHaPulverbuch20.Ueberlasser_GeburtsortColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetUeberlasser_GeburtsortNull()
            Me(Me.tableEVBEVIOWaHaPulverbuch20.Ueberlasser_GeburtsortColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsUeberlasser_StrasseNull() As Boolean
            Return Me.IsNull(Me.tableEVBEVIOWaHaPulverbuch20.Ueberlasser_StrasseColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetUeberlasser_StrasseNull()
            Me(Me.tableEVBEVIOWaHaPulverbuch20.Ueberlasser_StrasseColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsUeberlasser_PLZNull() As Boolean
            Return Me.IsNull(Me.tableEVBEVIOWaHaPulverbuch20.Ueberlasser_PLZColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetUeberlasser_PLZNull()
            Me(Me.tableEVBEVIOWaHaPulverbuch20.Ueberlasser_PLZColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsUeberlasser_LandNull() As Boolean
            Return Me.IsNull(Me.tableEVBEVIOWaHaPulverbuch20.Ueberlasser_LandColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetUeberlasser_LandNull()
            Me(Me.tableEVBEVIOWaHaPulverbuch20.Ueberlasser_LandColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsUeberlasser_EWBNull() As Boolean
            Return Me.IsNull(Me.tableEVBEVIOWaHaPulverbuch20.Ueberlasser_EWBColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetUeberlasser_EWBNull()
            Me(Me.tableEVBEVIOWaHaPulverbuch20.Ueberlasser_EWBColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsUeberlasser_EWB_NummerNull() As Boolean
            Return Me.IsNull(Me.tableEVBEVIOWaHaPulverbuch20.Ueberlasser_EWB_NummerColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetUeberlasser_EWB_NummerNull()
            Me(Me.tableEVBEVIOWaHaPulverbuch20.Ueberlasser_EWB_NummerColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsUeberlasser_EWB_GueltigVonNull() As Boolean
            Return Me.IsNull(Me.tableEVBEVIOWaHaPulverbuch20.Ueberlasser_EWB_GueltigVonColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetUeberlasser_EWB_GueltigVonNull()
            Me(Me.tableEVBEVIOWaHaPulverbuch20.Ueberlasser_EWB_GueltigVonColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsUeberlasser_EWB_GueltigBisNull() As Boolean
            Return Me.IsNull(Me.tableEVBEVIOWaHaPulverbuch20.Ueberlasser_EWB_GueltigBisColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetUeberlasser_EWB_GueltigBisNull()
            Me(Me.tableEVBEVIOWaHaPulverbuch20.Ueberlasser_EWB_GueltigBisColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsUeberlasser_EWB_AusstellungsbehoerdeNull() As Boolean
            Return Me.IsNull(Me.tableEVBEVIOWaHaPulverbuch20.Ueberlasser_EWB_AusstellungsbehoerdeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetUeberlasser_EWB_AusstellungsbehoerdeNull()
            Me(Me.tableEVBEVIOWaHaPulverbuch20.Ueberlasser_EWB_AusstellungsbehoerdeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsUeberlasser_EWB_AusstellungsdatumNull() As Boolean
            Return Me.IsNull(Me.tableEVBEVIOWaHaPulverbuch20.Ueberlasser_EWB_AusstellungsdatumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetUeberlasser_EWB_AusstellungsdatumNull()
            Me(Me.tableEVBEVIOWaHaPulverbuch20.Ueberlasser_EWB_AusstellungsdatumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsUeberlasser_EWB_LfdNrNull() As Boolean
            Return Me.IsNull(Me.tableEVBEVIOWaHaPulverbuch20.Ueberlasser_EWB_LfdNrColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetUeberlasser_EWB_LfdNrNull()
            Me(Me.tableEVBEVIOWaHaPulverbuch20.Ueberlasser_EWB_LfdNrColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsErwerber_AnredeNull() As Boolean
            Return Me.IsNull(Me.tableEVBEVIOWaHaPulverbuch20.Erwerber_AnredeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetErwerber_AnredeNull()
            Me(Me.tableEVBEVIOWaHaPulverbuch20.Erwerber_AnredeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsErwerber_NachnameNull() As Boolean
            Return Me.IsNull(Me.tableEVBEVIOWaHaPulverbuch20.Erwerber_NachnameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetErwerber_NachnameNull()
            Me(Me.tableEVBEVIOWaHaPulverbuch20.Erwerber_NachnameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsErwerber_VornameNull() As Boolean
            Return Me.IsNull(Me.tableEVBEVIOWaHaPulverbuch20.Erwerber_VornameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetErwerber_VornameNull()
            Me(Me.tableEVBEVIOWaHaPulverbuch20.Erwerber_VornameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsErwerber_GeburtsdatumNull() As Boolean
            Return Me.IsNull(Me.tableEVBEVIOWaHaPulverbuch20.Erwerber_GeburtsdatumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetErwerber_GeburtsdatumNull()
            Me(Me.tableEVBEVIOWaHaPulverbuch20.Erwerber_GeburtsdatumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsErwerber_GeburtsortNull() As Boolean
            Return Me.IsNull(Me.tableEVBEVIOWaHaPulverbuch20.Erwerber_GeburtsortColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetErwerber_GeburtsortNull()
            Me(Me.tableEVBEVIOWaHaPulverbuch20.Erwerber_GeburtsortColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsErwerber_StrasseNull() As Boolean
            Return Me.IsNull(Me.tableEVBEVIOWaHaPulverbuch20.Erwerber_StrasseColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetErwerber_StrasseNull()
            Me(Me.tableEVBEVIOWaHaPulverbuch20.Erwerber_StrasseColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsErwerber_PLZNull() As Boolean
            Return Me.IsNull(Me.tableEVBEVIOWaHaPulverbuch20.Erwerber_PLZColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetErwerber_PLZNull()
            Me(Me.tableEVBEVIOWaHaPulverbuch20.Erwerber_PLZColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsErwerber_OrtNull() As Boolean
            Return Me.IsNull(Me.tableEVBEVIOWaHaPulverbuch20.Erwerber_OrtColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetErwerber_OrtNull()
            Me(Me.tableEVBEVIOWaHaPulverbuch20.Erwerber_OrtColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsErwerber_LandNull() As Boolean
            Return Me.IsNull(Me.tableEVBEVIOWaHaPulverbuch20.Erwerber_LandColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetErwerber_LandNull()
            Me(Me.tableEVBEVIOWaHaPulverbuch20.Erwerber_LandColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsErwerber_EWBNull() As Boolean
            Return Me.IsNull(Me.tableEVBEVIOWaHaPulverbuch20.Erwerber_EWBColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetErwerber_EWBNull()
            Me(Me.tableEVBEVIOWaHaPulverbuch20.Erwerber_EWBColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsErwerber_EWB_GueltigVonNull() As Boolean
            Return Me.IsNull(Me.tableEVBEVIOWaHaPulverbuch20.Erwerber_EWB_GueltigVonColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetErwerber_EWB_GueltigVonNull()
            Me(Me.tableEVBEVIOWaHaPulverbuch20.Erwerber_EWB_GueltigVonColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsErwerber_EWB_GueltigBisNull() As Boolean
            Return Me.IsNull(Me.tableEVBEVIOWaHaPulverbuch20.Erwerber_EWB_GueltigBisColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetErwerber_EWB_GueltigBisNull()
            Me(Me.tableEVBEVIOWaHaPulverbuch20.Erwerber_EWB_GueltigBisColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsErwerber_EWB_AusstellungsbehoerdeNull() As Boolean
            Return Me.IsNull(Me.tableEVBEVIOWaHaPulverbuch20.Erwerber_EWB_AusstellungsbehoerdeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetErwerber_EWB_AusstellungsbehoerdeNull()
            Me(Me.tableEVBEVIOWaHaPulverbuch20.Erwerber_EWB_AusstellungsbehoerdeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsErwerber_EWB_AusstellungsdatumNull() As Boolean
            Return Me.IsNull(Me.tableEVBEVIOWaHaPulverbuch20.Erwerber_EWB_AusstellungsdatumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetErwerber_EWB_AusstellungsdatumNull()
            Me(Me.tableEVBEVIOWaHaPulverbuch20.Erwerber_EWB_AusstellungsdatumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsErwerber_EWB_LfdNrNull() As Boolean
            Return Me.IsNull(Me.tableEVBEVIOWaHaPulverbuch20.Erwerber_EWB_LfdNrColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetErwerber_EWB_LfdNrNull()
            Me(Me.tableEVBEVIOWaHaPulverbuch20.Erwerber_EWB_LfdNrColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsErstelltAmNull() As Boolean
            Return Me.IsNull(Me.tableEVBEVIOWaHaPulverbuch20.ErstelltAmColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetErstelltAmNull()
            Me(Me.tableEVBEVIOWaHaPulverbuch20.ErstelltAmColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsGeaendertAmNull() As Boolean
            Return Me.IsNull(Me.tableEVBEVIOWaHaPulverbuch20.GeaendertAmColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetGeaendertAmNull()
            Me(Me.tableEVBEVIOWaHaPulverbuch20.GeaendertAmColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsProtokollNull() As Boolean
            Return Me.IsNull(Me.tableEVBEVIOWaHaPulverbuch20.ProtokollColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetProtokollNull()
            Me(Me.tableEVBEVIOWaHaPulverbuch20.ProtokollColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsMemoNull() As Boolean
            Return Me.IsNull(Me.tableEVBEVIOWaHaPulverbuch20.MemoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetMemoNull()
            Me(Me.tableEVBEVIOWaHaPulverbuch20.MemoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPulvertypNull() As Boolean
            Return Me.IsNull(Me.tableEVBEVIOWaHaPulverbuch20.PulvertypColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPulvertypNull()
            Me(Me.tableEVBEVIOWaHaPulverbuch20.PulvertypColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPulverformNull() As Boolean
            Return Me.IsNull(Me.tableEVBEVIOWaHaPulverbuch20.PulverformColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPulverformNull()
            Me(Me.tableEVBEVIOWaHaPulverbuch20.PulverformColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsUeberlasser_FirmaNull() As Boolean
            Return Me.IsNull(Me.tableEVBEVIOWaHaPulverbuch20.Ueberlasser_FirmaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetUeberlasser_FirmaNull()
            Me(Me.tableEVBEVIOWaHaPulverbuch20.Ueberlasser_FirmaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsErwerber_FirmaNull() As Boolean
            Return Me.IsNull(Me.tableEVBEVIOWaHaPulverbuch20.Erwerber_FirmaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetErwerber_FirmaNull()
            Me(Me.tableEVBEVIOWaHaPulverbuch20.Erwerber_FirmaColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class EVBEVIOWaHaPulverbuch20RowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As EVBEVIOWaHaPulverbuch20Row
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As EVBEVIOWaHaPulverbuch20Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As EVBEVIOWaHaPulverbuch20Row
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class
