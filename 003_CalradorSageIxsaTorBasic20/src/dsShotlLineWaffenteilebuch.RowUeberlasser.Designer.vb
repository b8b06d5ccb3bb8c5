Option Strict Off
Option Explicit On

Partial Public Class dsShotlLineWaffenteilebuch
    Inherits Global.System.Data.DataSet
    
    Partial Public Class EVBEVIOWaHaWTBuchRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property NWRwaffentechnischeAusfuehrung() As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaWTBuch.NWRwaffentechnischeAusfuehrungColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte NWRwaffentechnischeAusfuehrung in Tabelle EVBEVIOWaHaWTBuch ist DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaWTBuch.NWRwaffentechnischeAusfuehrungColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property NWRwaffentechnischeAusfuehrungVersion() As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaWTBuch.NWRwaffentechnischeAusfuehrungVersionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte NWRwaffentechnischeAusfuehrungVersion in Tabelle EVBEVIOWaHaWTBuch ist"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaWTBuch.NWRwaffentechnischeAusfuehrungVersionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property NWRwaffentypFeingliederungCode() As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaWTBuch.NWRwaffentypFeingliederungCodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte NWRwaffentypFeingliederungCode in Tabelle EVBEVIOWaHaWTBuch ist DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaWTBuch.NWRwaffentypFeingliederungCodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property NWRwaffentypFeingliederung() As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaWTBuch.NWRwaffentypFeingliederungColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte NWRwaffentypFeingliederung in Tabelle EVBEVIOWaHaWTBuch ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaWTBuch.NWRwaffentypFeingliederungColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property NWRwaffentypFeingliederungVersion() As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaWTBuch.NWRwaffentypFeingliederungVersionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte NWRwaffentypFeingliederungVersion in Tabelle EVBEVIOWaHaWTBuch ist DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaWTBuch.NWRwaffentypFeingliederungVersionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property NWRwaffentypAnlage1Code() As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaWTBuch.NWRwaffentypAnlage1CodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte NWRwaffentypAnlage1Code in Tabelle EVBEVIOWaHaWTBuch ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaWTBuch.NWRwaffentypAnlage1CodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property NWRwaffentypAnlage1() As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaWTBuch.NWRwaffentypAnlage1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte NWRwaffentypAnlage1 in Tabelle EVBEVIOWaHaWTBuch ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaWTBuch.NWRwaffentypAnlage1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property NWRwaffentypAnlage1Version() As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaWTBuch.NWRwaffentypAnlage1VersionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte NWRwaffentypAnlage1Version in Tabelle EVBEVIOWaHaWTBuch ist DBNull.",  _
                            e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaWTBuch.NWRwaffentypAnlage1VersionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property NWRwaffentypkategorieCode() As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaWTBuch.NWRwaffentypkategorieCodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte NWRwaffentypkategorieCode in Tabelle EVBEVIOWaHaWTBuch ist DBNull.",  _
                            e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaWTBuch.NWRwaffentypkategorieCodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property NWRwaffentypkategorie() As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaWTBuch.NWRwaffentypkategorieColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte NWRwaffentypkategorie in Tabelle EVBEVIOWaHaWTBuch ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaWTBuch.NWRwaffentypkategorieColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property NWRwaffentypkategorieVersion() As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaWTBuch.NWRwaffentypkategorieVersionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte NWRwaffentypkategorieVersion in Tabelle EVBEVIOWaHaWTBuch ist DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaWTBuch.NWRwaffentypkategorieVersionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Eingangsdatum() As Date
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaWTBuch.EingangsdatumColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Eingangsdatum in Tabelle EVBEVIOWaHaWTBuch ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaWTBuch.EingangsdatumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Eingangsbemerkung() As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaWTBuch.EingangsbemerkungColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Eingangsbemerkung in Tabelle EVBEVIOWaHaWTBuch ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaWTBuch.EingangsbemerkungColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Ausgangsdatum() As Date
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaWTBuch.AusgangsdatumColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Ausgangsdatum in Tabelle EVBEVIOWaHaWTBuch ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaWTBuch.AusgangsdatumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Ausgangsbemerkung() As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaWTBuch.AusgangsbemerkungColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Ausgangsbemerkung in Tabelle EVBEVIOWaHaWTBuch ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaWTBuch.AusgangsbemerkungColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Ueberlasser_Anrede() As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaWTBuch.Ueberlasser_AnredeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Ueberlasser_Anrede in Tabelle EVBEVIOWaHaWTBuch ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaWTBuch.Ueberlasser_AnredeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Ueberlasser_Firma() As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaWTBuch.Ueberlasser_FirmaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Ueberlasser_Firma in Tabelle EVBEVIOWaHaWTBuch ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaWTBuch.Ueberlasser_FirmaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Ueberlasser_Nachname() As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaWTBuch.Ueberlasser_NachnameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Ueberlasser_Nachname in Tabelle EVBEVIOWaHaWTBuch ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaWTBuch.Ueberlasser_NachnameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Ueberlasser_Vorname() As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaWTBuch.Ueberlasser_VornameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Ueberlasser_Vorname in Tabelle EVBEVIOWaHaWTBuch ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaWTBuch.Ueberlasser_VornameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Ueberlasser_Geburtsdatum() As Date
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaWTBuch.Ueberlasser_GeburtsdatumColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Ueberlasser_Geburtsdatum in Tabelle EVBEVIOWaHaWTBuch ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaWTBuch.Ueberlasser_GeburtsdatumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Ueberlasser_Geburtsort() As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaWTBuch.Ueberlasser_GeburtsortColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Ueberlasser_Geburtsort in Tabelle EVBEVIOWaHaWTBuch ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaWTBuch.Ueberlasser_GeburtsortColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Ueberlasser_Strasse() As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaWTBuch.Ueberlasser_StrasseColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Ueberlasser_Strasse in Tabelle EVBEVIOWaHaWTBuch ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaWTBuch.Ueberlasser_StrasseColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Ueberlasser_Postfach() As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaWTBuch.Ueberlasser_PostfachColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Ueberlasser_Postfach in Tabelle EVBEVIOWaHaWTBuch ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaWTBuch.Ueberlasser_PostfachColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Ueberlasser_PLZ() As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaWTBuch.Ueberlasser_PLZColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Ueberlasser_PLZ in Tabelle EVBEVIOWaHaWTBuch ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaWTBuch.Ueberlasser_PLZColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Ueberlasser_Ort() As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaWTBuch.Ueberlasser_OrtColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Ueberlasser_Ort in Tabelle EVBEVIOWaHaWTBuch ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaWTBuch.Ueberlasser_OrtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Ueberlasser_Land() As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaWTBuch.Ueberlasser_LandColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Ueberlasser_Land in Tabelle EVBEVIOWaHaWTBuch ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaWTBuch.Ueberlasser_LandColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Ueberlasser_NWRStaatCode() As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaWTBuch.Ueberlasser_NWRStaatCodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Ueberlasser_NWRStaatCode in Tabelle EVBEVIOWaHaWTBuch ist DBNull.",  _
                            e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaWTBuch.Ueberlasser_NWRStaatCodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Ueberlasser_NWRStaat() As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaWTBuch.Ueberlasser_NWRStaatColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Ueberlasser_NWRStaat in Tabelle EVBEVIOWaHaWTBuch ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaWTBuch.Ueberlasser_NWRStaatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Ueberlasser_NWRStaatCodeVersion() As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaWTBuch.Ueberlasser_NWRStaatCodeVersionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Ueberlasser_NWRStaatCodeVersion in Tabelle EVBEVIOWaHaWTBuch ist DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaWTBuch.Ueberlasser_NWRStaatCodeVersionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Ueberlasser_EWB() As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaWTBuch.Ueberlasser_EWBColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Ueberlasser_EWB in Tabelle EVBEVIOWaHaWTBuch ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaWTBuch.Ueberlasser_EWBColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Ueberlasser_EWB_Nummer() As String
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaWTBuch.Ueberlasser_EWB_NummerColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Ueberlasser_EWB_Nummer in Tabelle EVBEVIOWaHaWTBuch ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaWTBuch.Ueberlasser_EWB_NummerColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Ueberlasser_EWB_GueltigVon() As Date
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaWTBuch.Ueberlasser_EWB_GueltigVonColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Ueberlasser_EWB_GueltigVon in Tabelle EVBEVIOWaHaWTBuch ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaWTBuch.Ueberlasser_EWB_GueltigVonColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Ueberlasser_EWB_GueltigBis() As Date
            Get
                Try 
                    Return CType(Me(Me.tableEVBEVIOWaHaWTBuch.Ueberlasser_EWB_GueltigBisColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Ueberlasser_EWB_GueltigBis in Tabelle EVBEVIOWaHaWTBuch ist DBNull.",  _
                            e)
                End Try
            End Get
            Set
                Me(Me.tableEVBEVIOWaHaWTBuch.Ueberlasser_EWB_GueltigBisColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
