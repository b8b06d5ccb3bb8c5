Partial Public Class dsIxsaTorWaffenbuch
    Inherits Global.System.Data.DataSet
    
    Partial Public Class EVBEVIOWaHaWaffenbuchRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Ueberlasser_EWB_GueltigBis() As Date
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaWaffenbuch.Ueberlasser_EWB_GueltigBisColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Ueberlasser_EWB_GueltigBis in Tabelle EVBEVIOWaHaWaffenbuch ist"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaWaffenbuch.Ueberlasser_EWB_GueltigBisColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Ueberlasser_EWB_Ausstellungsbehoerde() As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaWaffenbuch.Ueberlasser_EWB_AusstellungsbehoerdeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Ueberlasser_EWB_Ausstellungsbehoerde in Tabelle EVBEVIOWaHaWaf"& _ 
                            "fenbuch ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaWaffenbuch.Ueberlasser_EWB_AusstellungsbehoerdeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Ueberlasser_EWB_Ausstellungsdatum() As Date
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaWaffenbuch.Ueberlasser_EWB_AusstellungsdatumColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Ueberlasser_EWB_Ausstellungsdatum in Tabelle EVBEVIOWaHaWaffen"& _ 
                            "buch ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaWaffenbuch.Ueberlasser_EWB_AusstellungsdatumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Ueberlasser_EWB_LfdNr() As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaWaffenbuch.Ueberlasser_EWB_LfdNrColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Ueberlasser_EWB_LfdNr in Tabelle EVBEVIOWaHaWaffenbuch ist DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaWaffenbuch.Ueberlasser_EWB_LfdNrColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Erwerber_Anrede() As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaWaffenbuch.Erwerber_AnredeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Erwerber_Anrede in Tabelle EVBEVIOWaHaWaffenbuch ist DBNull.",  _
                            e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaWaffenbuch.Erwerber_AnredeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Erwerber_Nachname() As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaWaffenbuch.Erwerber_NachnameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Erwerber_Nachname in Tabelle EVBEVIOWaHaWaffenbuch ist DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaWaffenbuch.Erwerber_NachnameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Erwerber_Vorname() As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaWaffenbuch.Erwerber_VornameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Erwerber_Vorname in Tabelle EVBEVIOWaHaWaffenbuch ist DBNull.",  _
                            e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaWaffenbuch.Erwerber_VornameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Erwerber_Geburtsdatum() As Date
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaWaffenbuch.Erwerber_GeburtsdatumColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Erwerber_Geburtsdatum in Tabelle EVBEVIOWaHaWaffenbuch ist DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaWaffenbuch.Erwerber_GeburtsdatumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Erwerber_Geburtsort() As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaWaffenbuch.Erwerber_GeburtsortColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Erwerber_Geburtsort in Tabelle EVBEVIOWaHaWaffenbuch ist DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaWaffenbuch.Erwerber_GeburtsortColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Erwerber_Strasse() As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaWaffenbuch.Erwerber_StrasseColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Erwerber_Strasse in Tabelle EVBEVIOWaHaWaffenbuch ist DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaWaffenbuch.Erwerber_StrasseColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Erwerber_PLZ() As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaWaffenbuch.Erwerber_PLZColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Erwerber_PLZ in Tabelle EVBEVIOWaHaWaffenbuch ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaWaffenbuch.Erwerber_PLZColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Erwerber_Ort() As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaWaffenbuch.Erwerber_OrtColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Erwerber_Ort in Tabelle EVBEVIOWaHaWaffenbuch ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaWaffenbuch.Erwerber_OrtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Erwerber_Land() As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaWaffenbuch.Erwerber_LandColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Erwerber_Land in Tabelle EVBEVIOWaHaWaffenbuch ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaWaffenbuch.Erwerber_LandColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Erwerber_EWB() As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaWaffenbuch.Erwerber_EWBColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Erwerber_EWB in Tabelle EVBEVIOWaHaWaffenbuch ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaWaffenbuch.Erwerber_EWBColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Erwerber_EWB_Nummer() As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaWaffenbuch.Erwerber_EWB_NummerColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Erwerber_EWB_Nummer in Tabelle EVBEVIOWaHaWaffenbuch ist DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaWaffenbuch.Erwerber_EWB_NummerColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Erwerber_EWB_GueltigVon() As Date
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaWaffenbuch.Erwerber_EWB_GueltigVonColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Erwerber_EWB_GueltigVon in Tabelle EVBEVIOWaHaWaffenbuch ist D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaWaffenbuch.Erwerber_EWB_GueltigVonColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Erwerber_EWB_GueltigBis() As Date
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaWaffenbuch.Erwerber_EWB_GueltigBisColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Erwerber_EWB_GueltigBis in Tabelle EVBEVIOWaHaWaffenbuch ist DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaWaffenbuch.Erwerber_EWB_GueltigBisColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Erwerber_EWB_Ausstellungsbehoerde() As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaWaffenbuch.Erwerber_EWB_AusstellungsbehoerdeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Erwerber_EWB_Ausstellungsbehoerde in Tabelle EVBEVIOWaHaWaffen"& _ 
                            "buch ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaWaffenbuch.Erwerber_EWB_AusstellungsbehoerdeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Erwerber_EWB_Ausstellungsdatum() As Date
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaWaffenbuch.Erwerber_EWB_AusstellungsdatumColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Erwerber_EWB_Ausstellungsdatum in Tabelle EVBEVIOWaHaWaffenbuch"& _ 
                            " ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaWaffenbuch.Erwerber_EWB_AusstellungsdatumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Erwerber_EWB_LfdNr() As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaWaffenbuch.Erwerber_EWB_LfdNrColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Erwerber_EWB_LfdNr in Tabelle EVBEVIOWaHaWaffenbuch ist DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaWaffenbuch.Erwerber_EWB_LfdNrColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Beschossen() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaWaffenbuch.BeschossenColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Beschossen in Tabelle EVBEVIOWaHaWaffenbuch ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaWaffenbuch.BeschossenColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Beschussamt() As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaWaffenbuch.BeschussamtColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Beschussamt in Tabelle EVBEVIOWaHaWaffenbuch ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaWaffenbuch.BeschussamtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Beschussdatum() As Date
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaWaffenbuch.BeschussdatumColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Beschussdatum in Tabelle EVBEVIOWaHaWaffenbuch ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaWaffenbuch.BeschussdatumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Meldebehoerde() As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaWaffenbuch.MeldebehoerdeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Meldebehoerde in Tabelle EVBEVIOWaHaWaffenbuch ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaWaffenbuch.MeldebehoerdeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property ErstelltAm() As Date
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaWaffenbuch.ErstelltAmColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte ErstelltAm in Tabelle EVBEVIOWaHaWaffenbuch ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaWaffenbuch.ErstelltAmColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property GeaendertAm() As Date
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaWaffenbuch.GeaendertAmColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte GeaendertAm in Tabelle EVBEVIOWaHaWaffenbuch ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaWaffenbuch.GeaendertAmColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Protokoll() As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaWaffenbuch.ProtokollColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Protokoll in Tabelle EVBEVIOWaHaWaffenbuch ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaWaffenbuch.ProtokollColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Memo() As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaWaffenbuch.MemoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Memo in Tabelle EVBEVIOWaHaWaffenbuch ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaWaffenbuch.MemoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Kategorie() As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaWaffenbuch.KategorieColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Kategorie in Tabelle EVBEVIOWaHaWaffenbuch ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaWaffenbuch.KategorieColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Pulvertyp() As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaWaffenbuch.PulvertypColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Pulvertyp in Tabelle EVBEVIOWaHaWaffenbuch ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaWaffenbuch.PulvertypColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Pulverform() As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaWaffenbuch.PulverformColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Pulverform in Tabelle EVBEVIOWaHaWaffenbuch ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaWaffenbuch.PulverformColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property DifferenzbestKz() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaWaffenbuch.DifferenzbestKzColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte DifferenzbestKz in Tabelle EVBEVIOWaHaWaffenbuch ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaWaffenbuch.DifferenzbestKzColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Expr1() As Date
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaWaffenbuch.Expr1Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Expr1 in Tabelle EVBEVIOWaHaWaffenbuch ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaWaffenbuch.Expr1Column) = value
            End Set
        End Property
        
    End Class
    
End Class
