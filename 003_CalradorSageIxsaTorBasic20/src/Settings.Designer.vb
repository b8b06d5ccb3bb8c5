Option Strict On
Option Explicit On


<Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "12.0.0.0"), _
 Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
Friend NotInheritable Class Settings
    Inherits Global.System.Configuration.ApplicationSettingsBase

    Private Shared defaultInstance As Settings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New Settings), Settings)

    Public Shared ReadOnly Property [Default]() As Settings
        Get
            Return defaultInstance
        End Get
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("Name/Firma")> _
    Public Property MELDUNG_Firma() As String
        Get
            Return CType(Me("MELDUNG_Firma"), String)
        End Get
        Set(ByVal value As String)
            Me("MELDUNG_Firma") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("Straße - Hausnummer")> _
    Public Property MELDUNG_Strasse() As String
        Get
            Return CType(Me("MELDUNG_Strasse"), String)
        End Get
        Set(ByVal value As String)
            Me("MELDUNG_Strasse") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("PLZ")> _
    Public Property MELDUNG_PLZ() As String
        Get
            Return CType(Me("MELDUNG_PLZ"), String)
        End Get
        Set(ByVal value As String)
            Me("MELDUNG_PLZ") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("Ort")> _
    Public Property MELDUNG_Ort() As String
        Get
            Return CType(Me("MELDUNG_Ort"), String)
        End Get
        Set(ByVal value As String)
            Me("MELDUNG_Ort") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("Land")> _
    Public Property MELDUNG_Land() As String
        Get
            Return CType(Me("MELDUNG_Land"), String)
        End Get
        Set(ByVal value As String)
            Me("MELDUNG_Land") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("")> _
    Public Property LICENSE_Datestring() As String
        Get
            Return CType(Me("LICENSE_Datestring"), String)
        End Get
        Set(ByVal value As String)
            Me("LICENSE_Datestring") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("DE")> _
    Public Property MELDUNG_Typ() As String
        Get
            Return CType(Me("MELDUNG_Typ"), String)
        End Get
        Set(ByVal value As String)
            Me("MELDUNG_Typ") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("ftp://ftp.vdb-waffen.de")> _
    Public Property VDB_FTPServer() As String
        Get
            Return CType(Me("VDB_FTPServer"), String)
        End Get
        Set(ByVal value As String)
            Me("VDB_FTPServer") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("vdbupload")> _
    Public Property VDB_FTPUsername() As String
        Get
            Return CType(Me("VDB_FTPUsername"), String)
        End Get
        Set(ByVal value As String)
            Me("VDB_FTPUsername") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("YOUR_FTP_PASSWORD")> _
    Public Property VDB_FTPPasswort() As String
        Get
            Return CType(Me("VDB_FTPPasswort"), String)
        End Get
        Set(ByVal value As String)
            Me("VDB_FTPPasswort") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("")> _
    Public Property VDB_APIKey() As String
        Get
            Return CType(Me("VDB_APIKey"), String)
        End Get
        Set(ByVal value As String)
            Me("VDB_APIKey") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("")> _
    Public Property VDB_Mitgliedsnummer() As String
        Get
            Return CType(Me("VDB_Mitgliedsnummer"), String)
        End Get
        Set(ByVal value As String)
            Me("VDB_Mitgliedsnummer") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("False")> _
    Public Property MELDUNG_AndruckWBKEintragung() As Boolean
        Get
            Return CType(Me("MELDUNG_AndruckWBKEintragung"), Boolean)
        End Get
        Set(ByVal value As Boolean)
            Me("MELDUNG_AndruckWBKEintragung") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("")> _
    Public Property Passwort() As String
        Get
            Return CType(Me("Passwort"), String)
        End Get
        Set(ByVal value As String)
            Me("Passwort") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("Data Source=(LocalDB)\MSSQLLocalDB;AttachDbFilename=|DataDirectory|\Ixsator.mdf" & _
        ";Integrated Security=True;Connect Timeout=3")> _
    Public Property DB_Constring() As String
        Get
            Return CType(Me("DB_Constring"), String)
        End Get
        Set(ByVal value As String)
            Me("DB_Constring") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("(kein)")> _
    Public Property MELDUNG_Sonderlayout() As String
        Get
            Return CType(Me("MELDUNG_Sonderlayout"), String)
        End Get
        Set(ByVal value As String)
            Me("MELDUNG_Sonderlayout") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("")> _
    Public Property S50_Server() As String
        Get
            Return CType(Me("S50_Server"), String)
        End Get
        Set(ByVal value As String)
            Me("S50_Server") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("")> _
    Public Property S50_Datenbank() As String
        Get
            Return CType(Me("S50_Datenbank"), String)
        End Get
        Set(ByVal value As String)
            Me("S50_Datenbank") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("")> _
    Public Property S50_Benutzer() As String
        Get
            Return CType(Me("S50_Benutzer"), String)
        End Get
        Set(ByVal value As String)
            Me("S50_Benutzer") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("")> _
    Public Property S50_Passwort() As String
        Get
            Return CType(Me("S50_Passwort"), String)
        End Get
        Set(ByVal value As String)
            Me("S50_Passwort") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("")> _
    Public Property MaxBelId() As String
        Get
            Return CType(Me("MaxBelId"), String)
        End Get
        Set(ByVal value As String)
            Me("MaxBelId") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("")> _
    Public Property DBAutoBackup() As String
        Get
            Return CType(Me("DBAutoBackup"), String)
        End Get
        Set(ByVal value As String)
            Me("DBAutoBackup") = value
        End Set
    End Property

    <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString), _
     Global.System.Configuration.DefaultSettingValueAttribute("Data Source=(LocalDB)\MSSQLLocalDB;AttachDbFilename=|DataDirectory|\Ixsator.mdf" & _
        ";Integrated Security=True")> _
    Public ReadOnly Property IxsatorConnectionString() As String
        Get
            Return CType(Me("IxsatorConnectionString"), String)
        End Get
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("True")> _
    Public Property NWR_LizenzAktiv() As Boolean
        Get
            Return CType(Me("NWR_LizenzAktiv"), Boolean)
        End Get
        Set(ByVal value As Boolean)
            Me("NWR_LizenzAktiv") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("")> _
    Public Property NWR_Anwenderkennung() As String
        Get
            Return CType(Me("NWR_Anwenderkennung"), String)
        End Get
        Set(ByVal value As String)
            Me("NWR_Anwenderkennung") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("")> _
    Public Property NWR_PersonenId() As String
        Get
            Return CType(Me("NWR_PersonenId"), String)
        End Get
        Set(ByVal value As String)
            Me("NWR_PersonenId") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("")> _
    Public Property NWR_ErlaubnisId() As String
        Get
            Return CType(Me("NWR_ErlaubnisId"), String)
        End Get
        Set(ByVal value As String)
            Me("NWR_ErlaubnisId") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("")> _
    Public Property NWR_AusfuhrerlaubnisId() As String
        Get
            Return CType(Me("NWR_AusfuhrerlaubnisId"), String)
        End Get
        Set(ByVal value As String)
            Me("NWR_AusfuhrerlaubnisId") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("")> _
    Public Property NWR_EinfuhrerlaubnisId() As String
        Get
            Return CType(Me("NWR_EinfuhrerlaubnisId"), String)
        End Get
        Set(ByVal value As String)
            Me("NWR_EinfuhrerlaubnisId") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("")> _
    Public Property NWR_Zertifikatsdatei() As String
        Get
            Return CType(Me("NWR_Zertifikatsdatei"), String)
        End Get
        Set(ByVal value As String)
            Me("NWR_Zertifikatsdatei") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("")> _
    Public Property NWR_PIN() As String
        Get
            Return CType(Me("NWR_PIN"), String)
        End Get
        Set(ByVal value As String)
            Me("NWR_PIN") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("")> _
    Public Property DevExpress_Style() As String
        Get
            Return CType(Me("DevExpress_Style"), String)
        End Get
        Set(ByVal value As String)
            Me("DevExpress_Style") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("False")> _
    Public Property S50_MySQL() As Boolean
        Get
            Return CType(Me("S50_MySQL"), Boolean)
        End Get
        Set(ByVal value As Boolean)
            Me("S50_MySQL") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("")> _
    Public Property S50_Port() As String
        Get
            Return CType(Me("S50_Port"), String)
        End Get
        Set(ByVal value As String)
            Me("S50_Port") = value
        End Set
    End Property

    <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("https://sync-backend.example/")> _
    Public ReadOnly Property SYNC_Server() As String
        Get
            Return CType(Me("SYNC_Server"), String)
        End Get
    End Property

    <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("owa.vendor.example")> _
    Public ReadOnly Property TICKET_SMTPServer() As String
        Get
            Return CType(Me("TICKET_SMTPServer"), String)
        End Get
    End Property

    <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("25")> _
    Public ReadOnly Property TICKET_SMTPPort() As Integer
        Get
            Return CType(Me("TICKET_SMTPPort"), Integer)
        End Get
    End Property
End Class
