Option Strict Off
Option Explicit On

Partial Public Class dsShotlLineWaffenteilebuch
    Inherits Global.System.Data.DataSet
    
    Partial Public Class EVBEVIOWaHaWTBuchDataTable
        Inherits Global.System.Data.TypedTableBase(Of EVBEVIOWaHaWTBuchRow)

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.EVBEVIOWaHaWTBuchRowDeletingEvent) Is Nothing) Then
                RaiseEvent EVBEVIOWaHaWTBuchRowDeleting(Me, New EVBEVIOWaHaWTBuchRowChangeEvent(CType(e.Row,EVBEVIOWaHaWTBuchRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub RemoveEVBEVIOWaHaWTBuchRow(ByVal row As EVBEVIOWaHaWTBuchRow)
            Me.Rows.Remove(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsShotlLineWaffenteilebuch = New dsShotlLineWaffenteilebuch()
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
            attribute2.FixedValue = "EVBEVIOWaHaWTBuchDataTable"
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
    Partial Public Class EVBEVIOWaHaWTBuchRow
        Inherits Global.System.Data.DataRow
        
        Private tableEVBEVIOWaHaWTBuch As EVBEVIOWaHaWTBuchDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableEVBEVIOWaHaWTBuch = CType(Me.Table,EVBEVIOWaHaWTBuchDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Id As Integer
            Get
                Return CType(Me(Me.tableEVBEVIOWaHaWTBuch.IdColumn),Integer)
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaWTBuch.IdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property WaBuch As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaWTBuch.WaBuchColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte WaBuch in Tabelle EVBEVIOWaHaWTBuch ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaWTBuch.WaBuchColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property LfdNr As Integer
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaWTBuch.LfdNrColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte LfdNr in Tabelle EVBEVIOWaHaWTBuch ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaWTBuch.LfdNrColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Bezeichnung As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaWTBuch.BezeichnungColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Bezeichnung in Tabelle EVBEVIOWaHaWTBuch ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaWTBuch.BezeichnungColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Seriennummer As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaWTBuch.SeriennummerColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Seriennummer in Tabelle EVBEVIOWaHaWTBuch ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaWTBuch.SeriennummerColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Bemerkung As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaWTBuch.BemerkungColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Bemerkung in Tabelle EVBEVIOWaHaWTBuch ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaWTBuch.BemerkungColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property NWRWaffenteilID As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaWTBuch.NWRWaffenteilIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte NWRWaffenteilID in Tabelle EVBEVIOWaHaWTBuch ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaWTBuch.NWRWaffenteilIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property NWRWesentlichesWaffenteilCode As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaWTBuch.NWRWesentlichesWaffenteilCodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte NWRWesentlichesWaffenteilCode in Tabelle EVBEVIOWaHaWTBuch ist D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaWTBuch.NWRWesentlichesWaffenteilCodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property NWRWesentlichesWaffenteil As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaWTBuch.NWRWesentlichesWaffenteilColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte NWRWesentlichesWaffenteil in Tabelle EVBEVIOWaHaWTBuch ist DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaWTBuch.NWRWesentlichesWaffenteilColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property NWRWesentlichesWaffenteilVersion As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaWTBuch.NWRWesentlichesWaffenteilVersionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte NWRWesentlichesWaffenteilVersion in Tabelle EVBEVIOWaHaWTBuch is"& _ 
                            "t DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaWTBuch.NWRWesentlichesWaffenteilVersionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property NWRHerstellerbezeichnungCode As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaWTBuch.NWRHerstellerbezeichnungCodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte NWRHerstellerbezeichnungCode in Tabelle EVBEVIOWaHaWTBuch ist DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaWTBuch.NWRHerstellerbezeichnungCodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property NWRHerstellerbezeichnung As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaWTBuch.NWRHerstellerbezeichnungColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte NWRHerstellerbezeichnung in Tabelle EVBEVIOWaHaWTBuch ist DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaWTBuch.NWRHerstellerbezeichnungColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property NWRHerstellerbezeichnungVersion As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaWTBuch.NWRHerstellerbezeichnungVersionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte NWRHerstellerbezeichnungVersion in Tabelle EVBEVIOWaHaWTBuch ist "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaWTBuch.NWRHerstellerbezeichnungVersionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property NWRHerstellerbezeichnungText As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaWTBuch.NWRHerstellerbezeichnungTextColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte NWRHerstellerbezeichnungText in Tabelle EVBEVIOWaHaWTBuch ist DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaWTBuch.NWRHerstellerbezeichnungTextColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property NWRModellbezeichnung As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaWTBuch.NWRModellbezeichnungColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte NWRModellbezeichnung in Tabelle EVBEVIOWaHaWTBuch ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaWTBuch.NWRModellbezeichnungColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property NWRKaliber1Code As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaWTBuch.NWRKaliber1CodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte NWRKaliber1Code in Tabelle EVBEVIOWaHaWTBuch ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaWTBuch.NWRKaliber1CodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property NWRKaliber1 As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaWTBuch.NWRKaliber1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte NWRKaliber1 in Tabelle EVBEVIOWaHaWTBuch ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaWTBuch.NWRKaliber1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property NWRKaliber1Version As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaWTBuch.NWRKaliber1VersionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte NWRKaliber1Version in Tabelle EVBEVIOWaHaWTBuch ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaWTBuch.NWRKaliber1VersionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property NWRKaliber2Code As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaWTBuch.NWRKaliber2CodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte NWRKaliber2Code in Tabelle EVBEVIOWaHaWTBuch ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaWTBuch.NWRKaliber2CodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property NWRKaliber2 As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaWTBuch.NWRKaliber2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte NWRKaliber2 in Tabelle EVBEVIOWaHaWTBuch ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaWTBuch.NWRKaliber2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property NWRKaliber2Version As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaWTBuch.NWRKaliber2VersionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte NWRKaliber2Version in Tabelle EVBEVIOWaHaWTBuch ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaWTBuch.NWRKaliber2VersionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property NWRKaliber3Code As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaWTBuch.NWRKaliber3CodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte NWRKaliber3Code in Tabelle EVBEVIOWaHaWTBuch ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaWTBuch.NWRKaliber3CodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property NWRKaliber3 As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaWTBuch.NWRKaliber3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte NWRKaliber3 in Tabelle EVBEVIOWaHaWTBuch ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaWTBuch.NWRKaliber3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property NWRKaliber3Version As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaWTBuch.NWRKaliber3VersionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte NWRKaliber3Version in Tabelle EVBEVIOWaHaWTBuch ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaWTBuch.NWRKaliber3VersionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property NWRKaliber4Code As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaWTBuch.NWRKaliber4CodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte NWRKaliber4Code in Tabelle EVBEVIOWaHaWTBuch ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaWTBuch.NWRKaliber4CodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property NWRKaliber4 As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaWTBuch.NWRKaliber4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte NWRKaliber4 in Tabelle EVBEVIOWaHaWTBuch ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaWTBuch.NWRKaliber4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property NWRKaliber4Version As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaWTBuch.NWRKaliber4VersionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte NWRKaliber4Version in Tabelle EVBEVIOWaHaWTBuch ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaWTBuch.NWRKaliber4VersionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property NWRwaffentechnischeAusfuehrungCode As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaWTBuch.NWRwaffentechnischeAusfuehrungCodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte NWRwaffentechnischeAusfuehrungCode in Tabelle EVBEVIOWaHaWTBuch i"& _ 
                            "st DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaWTBuch.NWRwaffentechnischeAusfuehrungCodeColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
