Option Strict Off
Option Explicit On

Partial Public Class dsIxsaTorWaffenbuch
    Inherits Global.System.Data.DataSet
    
    Partial Public Class EVBEVIOWaHaWaffenbuchDataTable
        Inherits Global.System.Data.TypedTableBase(Of EVBEVIOWaHaWaffenbuchRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.EVBEVIOWaHaWaffenbuchRowChangedEvent) Is Nothing) Then
                RaiseEvent EVBEVIOWaHaWaffenbuchRowChanged(Me, New EVBEVIOWaHaWaffenbuchRowChangeEvent(CType(e.Row,EVBEVIOWaHaWaffenbuchRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.EVBEVIOWaHaWaffenbuchRowChangingEvent) Is Nothing) Then
                RaiseEvent EVBEVIOWaHaWaffenbuchRowChanging(Me, New EVBEVIOWaHaWaffenbuchRowChangeEvent(CType(e.Row,EVBEVIOWaHaWaffenbuchRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.EVBEVIOWaHaWaffenbuchRowDeletedEvent) Is Nothing) Then
                RaiseEvent EVBEVIOWaHaWaffenbuchRowDeleted(Me, New EVBEVIOWaHaWaffenbuchRowChangeEvent(CType(e.Row,EVBEVIOWaHaWaffenbuchRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.EVBEVIOWaHaWaffenbuchRowDeletingEvent) Is Nothing) Then
                RaiseEvent EVBEVIOWaHaWaffenbuchRowDeleting(Me, New EVBEVIOWaHaWaffenbuchRowChangeEvent(CType(e.Row,EVBEVIOWaHaWaffenbuchRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub RemoveEVBEVIOWaHaWaffenbuchRow(ByVal row As EVBEVIOWaHaWaffenbuchRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsIxsaTorWaffenbuch = New dsIxsaTorWaffenbuch()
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
            attribute2.FixedValue = "EVBEVIOWaHaWaffenbuchDataTable"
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
    Partial Public Class EVBEVIOWaHaWaffenbuchRow
        Inherits Global.System.Data.DataRow
        
        Private tableEVBEVIOWaHaWaffenbuch As EVBEVIOWaHaWaffenbuchDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableEVBEVIOWaHaWaffenbuch = CType(Me.Table,EVBEVIOWaHaWaffenbuchDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Buch() As String
            Get
                Return CType(Me(Me.tableEVBEVIOWaHaWaffenbuch.BuchColumn),String)
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaWaffenbuch.BuchColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property LfdNr() As Integer
            Get
                Return CType(Me(Me.tableEVBEVIOWaHaWaffenbuch.LfdNrColumn),Integer)
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaWaffenbuch.LfdNrColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Waffenbezeichnung() As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaWaffenbuch.WaffenbezeichnungColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Waffenbezeichnung in Tabelle EVBEVIOWaHaWaffenbuch ist DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaWaffenbuch.WaffenbezeichnungColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Waffennummer() As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaWaffenbuch.WaffennummerColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Waffennummer in Tabelle EVBEVIOWaHaWaffenbuch ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaWaffenbuch.WaffennummerColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Waffenart() As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaWaffenbuch.WaffenartColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Waffenart in Tabelle EVBEVIOWaHaWaffenbuch ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaWaffenbuch.WaffenartColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Waffenhersteller() As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaWaffenbuch.WaffenherstellerColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Waffenhersteller in Tabelle EVBEVIOWaHaWaffenbuch ist DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaWaffenbuch.WaffenherstellerColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Waffenfabrikat() As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaWaffenbuch.WaffenfabrikatColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Waffenfabrikat in Tabelle EVBEVIOWaHaWaffenbuch ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaWaffenbuch.WaffenfabrikatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Waffenkaliber() As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaWaffenbuch.WaffenkaliberColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Waffenkaliber in Tabelle EVBEVIOWaHaWaffenbuch ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaWaffenbuch.WaffenkaliberColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Zustand() As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaWaffenbuch.ZustandColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Zustand in Tabelle EVBEVIOWaHaWaffenbuch ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaWaffenbuch.ZustandColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Waffenzusaetze() As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaWaffenbuch.WaffenzusaetzeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Waffenzusaetze in Tabelle EVBEVIOWaHaWaffenbuch ist DBNull.", e) _
                            
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaWaffenbuch.WaffenzusaetzeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Waffenbemerkung() As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaWaffenbuch.WaffenbemerkungColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Waffenbemerkung in Tabelle EVBEVIOWaHaWaffenbuch ist DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaWaffenbuch.WaffenbemerkungColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Eingangsdatum() As Date
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaWaffenbuch.EingangsdatumColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Eingangsdatum in Tabelle EVBEVIOWaHaWaffenbuch ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaWaffenbuch.EingangsdatumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Eingangsbemerkung() As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaWaffenbuch.EingangsbemerkungColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Eingangsbemerkung in Tabelle EVBEVIOWaHaWaffenbuch ist DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaWaffenbuch.EingangsbemerkungColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Ausgangsdatum() As Date
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaWaffenbuch.AusgangsdatumColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Ausgangsdatum in Tabelle EVBEVIOWaHaWaffenbuch ist DBNull.", e) _
                            
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaWaffenbuch.AusgangsdatumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Ausgangsbemerkung() As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaWaffenbuch.AusgangsbemerkungColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Ausgangsbemerkung in Tabelle EVBEVIOWaHaWaffenbuch ist DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaWaffenbuch.AusgangsbemerkungColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Ueberlasser_Anrede() As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaWaffenbuch.Ueberlasser_AnredeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Ueberlasser_Anrede in Tabelle EVBEVIOWaHaWaffenbuch ist DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaWaffenbuch.Ueberlasser_AnredeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Ueberlasser_Nachname() As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaWaffenbuch.Ueberlasser_NachnameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Ueberlasser_Nachname in Tabelle EVBEVIOWaHaWaffenbuch ist DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaWaffenbuch.Ueberlasser_NachnameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Ueberlasser_Vorname() As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaWaffenbuch.Ueberlasser_VornameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Ueberlasser_Vorname in Tabelle EVBEVIOWaHaWaffenbuch ist DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaWaffenbuch.Ueberlasser_VornameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Ueberlasser_Geburtsdatum() As Date
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaWaffenbuch.Ueberlasser_GeburtsdatumColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Ueberlasser_Geburtsdatum in Tabelle EVBEVIOWaHaWaffenbuch is"& _ 
                            "t DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaWaffenbuch.Ueberlasser_GeburtsdatumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Ueberlasser_Strasse() As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaWaffenbuch.Ueberlasser_StrasseColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Ueberlasser_Strasse in Tabelle EVBEVIOWaHaWaffenbuch ist DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaWaffenbuch.Ueberlasser_StrasseColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Ueberlasser_PLZ() As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaWaffenbuch.Ueberlasser_PLZColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Ueberlasser_PLZ in Tabelle EVBEVIOWaHaWaffenbuch ist DBNull.", e) _
                            
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaWaffenbuch.Ueberlasser_PLZColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Ueberlasser_Ort() As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaWaffenbuch.Ueberlasser_OrtColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Ueberlasser_Ort in Tabelle EVBEVIOWaHaWaffenbuch ist DBNull.", e) _
                            
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaWaffenbuch.Ueberlasser_OrtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Ueberlasser_Land() As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaWaffenbuch.Ueberlasser_LandColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Ueberlasser_Land in Tabelle EVBEVIOWaHaWaffenbuch ist DBNull.", e) _
                            
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaWaffenbuch.Ueberlasser_LandColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Ueberlasser_EWB() As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaWaffenbuch.Ueberlasser_EWBColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Ueberlasser_EWB in Tabelle EVBEVIOWaHaWaffenbuch ist DBNull.", e) _
                            
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaWaffenbuch.Ueberlasser_EWBColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Ueberlasser_EWB_Nummer() As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaWaffenbuch.Ueberlasser_EWB_NummerColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Ueberlasser_EWB_Nummer in Tabelle EVBEVIOWaHaWaffenbuch ist D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaWaffenbuch.Ueberlasser_EWB_NummerColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Ueberlasser_EWB_GueltigVon() As Date
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaWaffenbuch.Ueberlasser_EWB_GueltigVonColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Ueberlasser_EWB_GueltigVon in Tabelle EVBEVIOWaHaWaffenbuch "& _ 
                            "ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaWaffenbuch.Ueberlasser_EWB_GueltigVonColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
