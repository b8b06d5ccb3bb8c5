Option Strict Off
Option Explicit On

Partial Public Class dsShotlLineWaffenteilebuch
  Inherits Global.System.Data.DataSet

  Partial Public Class EVBEVIOWaHaWTBuchRow
    Inherits Global.System.Data.DataRow

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
    Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")> _
    Public Property Ueberlasser_EWB_Ausstellungsbehoerde() As String
      Get
        Try
          Return CType(Me(Me.tableEVBEVIOWaHaWTBuch.Ueberlasser_EWB_AusstellungsbehoerdeColumn), String)
        Catch e As Global.System.InvalidCastException
          Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Ueberlasser_EWB_Ausstellungsbehoerde in Tabelle EVBEVIOWaHaWTBuch ist DBNull.", e)
        End Try
      End Get
      Set(ByVal value As String)
        Me(Me.tableEVBEVIOWaHaWTBuch.Ueberlasser_EWB_AusstellungsbehoerdeColumn) = value
      End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
    Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")> _
    Public Property Ueberlasser_EWB_Ausstellungsdatum() As Date
      Get
        Try
          Return CType(Me(Me.tableEVBEVIOWaHaWTBuch.Ueberlasser_EWB_AusstellungsdatumColumn), Date)
        Catch e As Global.System.InvalidCastException
          Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Ueberlasser_EWB_Ausstellungsdatum in Tabelle EVBEVIOWaHaWTBuch ist DBN" & _
                  "ull.", e)
        End Try
      End Get
      Set(ByVal value As Date)
        Me(Me.tableEVBEVIOWaHaWTBuch.Ueberlasser_EWB_AusstellungsdatumColumn) = value
      End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
    Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")> _
    Public Property Ueberlasser_EWB_LfdNr() As String
      Get
        Try
          Return CType(Me(Me.tableEVBEVIOWaHaWTBuch.Ueberlasser_EWB_LfdNrColumn), String)
        Catch e As Global.System.InvalidCastException
          Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Ueberlasser_EWB_LfdNr in Tabelle EVBEVIOWaHaWTBuch ist DBNull.", e)
        End Try
      End Get
      Set(ByVal value As String)
        Me(Me.tableEVBEVIOWaHaWTBuch.Ueberlasser_EWB_LfdNrColumn) = value
      End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
    Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")> _
    Public Property Ueberlasser_NWRPersonID() As String
      Get
        Try
          Return CType(Me(Me.tableEVBEVIOWaHaWTBuch.Ueberlasser_NWRPersonIDColumn), String)
        Catch e As Global.System.InvalidCastException
          Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Ueberlasser_NWRPersonID in Tabelle EVBEVIOWaHaWTBuch ist DBNull.", e)
        End Try
      End Get
      Set(ByVal value As String)
        Me(Me.tableEVBEVIOWaHaWTBuch.Ueberlasser_NWRPersonIDColumn) = value
      End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
    Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")> _
    Public Property Ueberlasser_NWRErlaubnisID() As String
      Get
        Try
          Return CType(Me(Me.tableEVBEVIOWaHaWTBuch.Ueberlasser_NWRErlaubnisIDColumn), String)
        Catch e As Global.System.InvalidCastException
          Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Ueberlasser_NWRErlaubnisID in Tabelle EVBEVIOWaHaWTBuch ist DBNull.", e)
        End Try
      End Get
      Set(ByVal value As String)
        Me(Me.tableEVBEVIOWaHaWTBuch.Ueberlasser_NWRErlaubnisIDColumn) = value
      End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
    Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")> _
    Public Property Ueberlasser_NWRInBesitz() As Boolean
      Get
        Try
          Return CType(Me(Me.tableEVBEVIOWaHaWTBuch.Ueberlasser_NWRInBesitzColumn), Boolean)
        Catch e As Global.System.InvalidCastException
          Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Ueberlasser_NWRInBesitz in Tabelle EVBEVIOWaHaWTBuch ist DBNull.", e)
        End Try
      End Get
      Set(ByVal value As Boolean)
        Me(Me.tableEVBEVIOWaHaWTBuch.Ueberlasser_NWRInBesitzColumn) = value
      End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
    Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")> _
    Public Property Erwerber_Anrede() As String
      Get
        Try
          Return CType(Me(Me.tableEVBEVIOWaHaWTBuch.Erwerber_AnredeColumn), String)
        Catch e As Global.System.InvalidCastException
          Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Erwerber_Anrede in Tabelle EVBEVIOWaHaWTBuch ist DBNull.", e)
        End Try
      End Get
      Set(ByVal value As String)
        Me(Me.tableEVBEVIOWaHaWTBuch.Erwerber_AnredeColumn) = value
      End Set
    End Property
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
    Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")> _
    Public Property Erwerber_Firma() As String
      Get
        Try
          Return CType(Me(Me.tableEVBEVIOWaHaWTBuch.Erwerber_FirmaColumn), String)
        Catch e As Global.System.InvalidCastException
          Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Erwerber_Firma in Tabelle EVBEVIOWaHaWTBuch ist DBNull.", e)
        End Try
      End Get
      Set(ByVal value As String)
        Me(Me.tableEVBEVIOWaHaWTBuch.Erwerber_FirmaColumn) = value
      End Set
    End Property
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
    Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")> _
    Public Property Erwerber_Nachname() As String
      Get
        Try
          Return CType(Me(Me.tableEVBEVIOWaHaWTBuch.Erwerber_NachnameColumn), String)
        Catch e As Global.System.InvalidCastException
          Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Erwerber_Nachname in Tabelle EVBEVIOWaHaWTBuch ist DBNull.", e)
        End Try
      End Get
      Set(ByVal value As String)
        Me(Me.tableEVBEVIOWaHaWTBuch.Erwerber_NachnameColumn) = value
      End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
    Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")> _
    Public Property Erwerber_Vorname() As String
      Get
        Try
          Return CType(Me(Me.tableEVBEVIOWaHaWTBuch.Erwerber_VornameColumn), String)
        Catch e As Global.System.InvalidCastException
          Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Erwerber_Vorname in Tabelle EVBEVIOWaHaWTBuch ist DBNull.", e)
        End Try
      End Get
      Set(ByVal value As String)
        Me(Me.tableEVBEVIOWaHaWTBuch.Erwerber_VornameColumn) = value
      End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
    Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")> _
    Public Property Erwerber_Geburtsdatum() As Date
      Get
        Try
          Return CType(Me(Me.tableEVBEVIOWaHaWTBuch.Erwerber_GeburtsdatumColumn), Date)
        Catch e As Global.System.InvalidCastException
          Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Erwerber_Geburtsdatum in Tabelle EVBEVIOWaHaWTBuch ist DBNull.", e)
        End Try
      End Get
      Set(ByVal value As Date)
        Me(Me.tableEVBEVIOWaHaWTBuch.Erwerber_GeburtsdatumColumn) = value
      End Set
    End Property
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
    Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")> _
    Public Property Erwerber_Geburtsort() As String
      Get
        Try
          Return CType(Me(Me.tableEVBEVIOWaHaWTBuch.Erwerber_GeburtsortColumn), String)
        Catch e As Global.System.InvalidCastException
          Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Erwerber_Geburtsort in Tabelle EVBEVIOWaHaWTBuch ist DBNull.", e)
        End Try
      End Get
      Set(ByVal value As String)
        Me(Me.tableEVBEVIOWaHaWTBuch.Erwerber_GeburtsortColumn) = value
      End Set
    End Property
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
    Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")> _
    Public Property Erwerber_Strasse() As String
      Get
        Try
          Return CType(Me(Me.tableEVBEVIOWaHaWTBuch.Erwerber_StrasseColumn), String)
        Catch e As Global.System.InvalidCastException
          Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Erwerber_Strasse in Tabelle EVBEVIOWaHaWTBuch ist DBNull.", e)
        End Try
      End Get
      Set(ByVal value As String)
        Me(Me.tableEVBEVIOWaHaWTBuch.Erwerber_StrasseColumn) = value
      End Set
    End Property
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
    Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")> _
    Public Property Erwerber_Postfach() As String
      Get
        Try
          Return CType(Me(Me.tableEVBEVIOWaHaWTBuch.Erwerber_PostfachColumn), String)
        Catch e As Global.System.InvalidCastException
          Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Erwerber_Postfach in Tabelle EVBEVIOWaHaWTBuch ist DBNull.", e)
        End Try
      End Get
      Set(ByVal value As String)
        Me(Me.tableEVBEVIOWaHaWTBuch.Erwerber_PostfachColumn) = value
      End Set
    End Property
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
    Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")> _
    Public Property Erwerber_PLZ() As String
      Get
        Try
          Return CType(Me(Me.tableEVBEVIOWaHaWTBuch.Erwerber_PLZColumn), String)
        Catch e As Global.System.InvalidCastException
          Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Erwerber_PLZ in Tabelle EVBEVIOWaHaWTBuch ist DBNull.", e)
        End Try
      End Get
      Set(ByVal value As String)
        Me(Me.tableEVBEVIOWaHaWTBuch.Erwerber_PLZColumn) = value
      End Set
    End Property
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
    Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")> _
    Public Property Erwerber_Ort() As String
      Get
        Try
          Return CType(Me(Me.tableEVBEVIOWaHaWTBuch.Erwerber_OrtColumn), String)
        Catch e As Global.System.InvalidCastException
          Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Erwerber_Ort in Tabelle EVBEVIOWaHaWTBuch ist DBNull.", e)
        End Try
      End Get
      Set(ByVal value As String)
        Me(Me.tableEVBEVIOWaHaWTBuch.Erwerber_OrtColumn) = value
      End Set
    End Property
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
    Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")> _
    Public Property Erwerber_Land() As String
      Get
        Try
          Return CType(Me(Me.tableEVBEVIOWaHaWTBuch.Erwerber_LandColumn), String)
        Catch e As Global.System.InvalidCastException
          Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Erwerber_Land in Tabelle EVBEVIOWaHaWTBuch ist DBNull.", e)
        End Try
      End Get
      Set(ByVal value As String)
        Me(Me.tableEVBEVIOWaHaWTBuch.Erwerber_LandColumn) = value
      End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
    Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")> _
    Public Property Erwerber_NWRStaatCode() As String
      Get
        Try
          Return CType(Me(Me.tableEVBEVIOWaHaWTBuch.Erwerber_NWRStaatCodeColumn), String)
        Catch e As Global.System.InvalidCastException
          Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Erwerber_NWRStaatCode in Tabelle EVBEVIOWaHaWTBuch ist DBNull.", e)
        End Try
      End Get
      Set(ByVal value As String)
        Me(Me.tableEVBEVIOWaHaWTBuch.Erwerber_NWRStaatCodeColumn) = value
      End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
    Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")> _
    Public Property Erwerber_NWRStaat() As String
      Get
        Try
          Return CType(Me(Me.tableEVBEVIOWaHaWTBuch.Erwerber_NWRStaatColumn), String)
        Catch e As Global.System.InvalidCastException
          Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Erwerber_NWRStaat in Tabelle EVBEVIOWaHaWTBuch ist DBNull.", e)
        End Try
      End Get
      Set(ByVal value As String)
        Me(Me.tableEVBEVIOWaHaWTBuch.Erwerber_NWRStaatColumn) = value
      End Set
    End Property
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
    Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")> _
    Public Property Erwerber_NWRStaatCodeVersion() As String
      Get
        Try
          Return CType(Me(Me.tableEVBEVIOWaHaWTBuch.Erwerber_NWRStaatCodeVersionColumn), String)
        Catch e As Global.System.InvalidCastException
          Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Erwerber_NWRStaatCodeVersion in Tabelle EVBEVIOWaHaWTBuch ist DBNul" & _
                  "l.", e)
        End Try
      End Get
      Set(ByVal value As String)
        Me(Me.tableEVBEVIOWaHaWTBuch.Erwerber_NWRStaatCodeVersionColumn) = value
      End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
    Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")> _
    Public Property Erwerber_EWB() As String
      Get
        Try
          Return CType(Me(Me.tableEVBEVIOWaHaWTBuch.Erwerber_EWBColumn), String)
        Catch e As Global.System.InvalidCastException
          Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Erwerber_EWB in Tabelle EVBEVIOWaHaWTBuch ist DBNull.", e)
        End Try
      End Get
      Set(ByVal value As String)
        Me(Me.tableEVBEVIOWaHaWTBuch.Erwerber_EWBColumn) = value
      End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
    Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")> _
    Public Property Erwerber_EWB_Nummer() As String
      Get
        Try
          Return CType(Me(Me.tableEVBEVIOWaHaWTBuch.Erwerber_EWB_NummerColumn), String)
        Catch e As Global.System.InvalidCastException
          Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Erwerber_EWB_Nummer in Tabelle EVBEVIOWaHaWTBuch ist DBNull.", e)
        End Try
      End Get
      Set(ByVal value As String)
        Me(Me.tableEVBEVIOWaHaWTBuch.Erwerber_EWB_NummerColumn) = value
      End Set
    End Property
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
    Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")> _
    Public Property Erwerber_EWB_GueltigVon() As Date
      Get
        Try
          Return CType(Me(Me.tableEVBEVIOWaHaWTBuch.Erwerber_EWB_GueltigVonColumn), Date)
        Catch e As Global.System.InvalidCastException
          Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Erwerber_EWB_GueltigVon in Tabelle EVBEVIOWaHaWTBuch ist DBNull.", e)
        End Try
      End Get
      Set(ByVal value As Date)
        Me(Me.tableEVBEVIOWaHaWTBuch.Erwerber_EWB_GueltigVonColumn) = value
      End Set
    End Property
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
    Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")> _
    Public Property Erwerber_EWB_GueltigBis() As Date
      Get
        Try
          Return CType(Me(Me.tableEVBEVIOWaHaWTBuch.Erwerber_EWB_GueltigBisColumn), Date)
        Catch e As Global.System.InvalidCastException
          Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Erwerber_EWB_GueltigBis in Tabelle EVBEVIOWaHaWTBuch ist DBNull.", e)
        End Try
      End Get
      Set(ByVal value As Date)
        Me(Me.tableEVBEVIOWaHaWTBuch.Erwerber_EWB_GueltigBisColumn) = value
      End Set
    End Property
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
    Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")> _
    Public Property Erwerber_EWB_Ausstellungsbehoerde() As String
      Get
        Try
          Return CType(Me(Me.tableEVBEVIOWaHaWTBuch.Erwerber_EWB_AusstellungsbehoerdeColumn), String)
        Catch e As Global.System.InvalidCastException
          Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Erwerber_EWB_Ausstellungsbehoerde in Tabelle EVBEVIOWaHaWTBuch ist DBNull" & _
                  ".", e)
        End Try
      End Get
      Set(ByVal value As String)
        Me(Me.tableEVBEVIOWaHaWTBuch.Erwerber_EWB_AusstellungsbehoerdeColumn) = value
      End Set
    End Property
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
    Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")> _
    Public Property Erwerber_EWB_Ausstellungsdatum() As Date
      Get
        Try
          Return CType(Me(Me.tableEVBEVIOWaHaWTBuch.Erwerber_EWB_AusstellungsdatumColumn), Date)
        Catch e As Global.System.InvalidCastException
          Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Erwerber_EWB_Ausstellungsdatum in Tabelle EVBEVIOWaHaWTBuch ist DBNu" & _
                  "ll.", e)
        End Try
      End Get
      Set(ByVal value As Date)
        Me(Me.tableEVBEVIOWaHaWTBuch.Erwerber_EWB_AusstellungsdatumColumn) = value
      End Set
    End Property
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
    Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")> _
    Public Property Erwerber_EWB_LfdNr() As String
      Get
        Try
          Return CType(Me(Me.tableEVBEVIOWaHaWTBuch.Erwerber_EWB_LfdNrColumn), String)
        Catch e As Global.System.InvalidCastException
          Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Erwerber_EWB_LfdNr in Tabelle EVBEVIOWaHaWTBuch ist DBNull.", e)
        End Try
      End Get
      Set(ByVal value As String)
        Me(Me.tableEVBEVIOWaHaWTBuch.Erwerber_EWB_LfdNrColumn) = value
      End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
    Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")> _
    Public Property Erwerber_NWRPersonID() As String
      Get
        Try
          Return CType(Me(Me.tableEVBEVIOWaHaWTBuch.Erwerber_NWRPersonIDColumn), String)
        Catch e As Global.System.InvalidCastException
          Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Erwerber_NWRPersonID in Tabelle EVBEVIOWaHaWTBuch ist DBNull.", e)
        End Try
      End Get
      Set(ByVal value As String)
        Me(Me.tableEVBEVIOWaHaWTBuch.Erwerber_NWRPersonIDColumn) = value
      End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
    Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")> _
    Public Property Erwerber_NWRErlaubnisID() As String
      Get
        Try
          Return CType(Me(Me.tableEVBEVIOWaHaWTBuch.Erwerber_NWRErlaubnisIDColumn), String)
        Catch e As Global.System.InvalidCastException
          Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Erwerber_NWRErlaubnisID in Tabelle EVBEVIOWaHaWTBuch ist DBNull.", e)
        End Try
      End Get
      Set(ByVal value As String)
        Me(Me.tableEVBEVIOWaHaWTBuch.Erwerber_NWRErlaubnisIDColumn) = value
      End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
    Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")> _
    Public Property ErstelltAm() As Date
      Get
        Try
          Return CType(Me(Me.tableEVBEVIOWaHaWTBuch.ErstelltAmColumn), Date)
        Catch e As Global.System.InvalidCastException
          Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte ErstelltAm in Tabelle EVBEVIOWaHaWTBuch ist DBNull.", e)
        End Try
      End Get
      Set(ByVal value As Date)
        Me(Me.tableEVBEVIOWaHaWTBuch.ErstelltAmColumn) = value
      End Set
    End Property
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
    Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")> _
    Public Property GeaendertAm() As Date
      Get
        Try
          Return CType(Me(Me.tableEVBEVIOWaHaWTBuch.GeaendertAmColumn), Date)
        Catch e As Global.System.InvalidCastException
          Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte GeaendertAm in Tabelle EVBEVIOWaHaWTBuch ist DBNull.", e)
        End Try
      End Get
      Set(ByVal value As Date)
        Me(Me.tableEVBEVIOWaHaWTBuch.GeaendertAmColumn) = value
      End Set
    End Property
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
    Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")> _
    Public Property Protokoll() As String
      Get
        Try
          Return CType(Me(Me.tableEVBEVIOWaHaWTBuch.ProtokollColumn), String)
        Catch e As Global.System.InvalidCastException
          Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Protokoll in Tabelle EVBEVIOWaHaWTBuch ist DBNull.", e)
        End Try
      End Get
      Set(ByVal value As String)
        Me(Me.tableEVBEVIOWaHaWTBuch.ProtokollColumn) = value
      End Set
    End Property
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
    Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")> _
    Public Property NWRLetzteMeldungID() As Integer
      Get
        Try
          Return CType(Me(Me.tableEVBEVIOWaHaWTBuch.NWRLetzteMeldungIDColumn), Integer)
        Catch e As Global.System.InvalidCastException
          Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte NWRLetzteMeldungID in Tabelle EVBEVIOWaHaWTBuch ist DBNull.", e)
        End Try
      End Get
      Set(ByVal value As Integer)
        Me(Me.tableEVBEVIOWaHaWTBuch.NWRLetzteMeldungIDColumn) = value
      End Set
    End Property
  End Class
End Class
