''' <summary>
''' Holds one row of EVBEVIOWaHaAdressstamm in memory. A fresh instance has every string set to
''' String.Empty, so reading a field that was never set gives "" rather than Nothing.
''' </summary>
Friend Class clsAdresse

    ''' <summary>
    ''' nId backs Id. As an Integer it can never be Nothing, so an instance that was never given an
    ''' Id still reports 0.
    ''' </summary>
    Private nId As Integer
    ''' <summary>
    ''' The string fields from here to sEMail keep exactly what their setters receive: nothing in
    ''' this class trims, shortens, validates or reformats them.
    ''' </summary>
    Private sAnrede As String
    Private sFirmenname As String
    Private sNachname As String
    Private sVorname As String
    Private sStrasse As String
    Private sPostfach As String
    Private sPLZ As String
    Private sOrt As String
    Private sLand As String
    Private sTelefon As String
    Private sTelefax As String
    Private sMobilfunk As String
    Private sEMail As String
    ''' <summary>
    ''' Date is a value type, so dtGeburtsdatum is never Nothing. Assigning Nothing to Geburtsdatum
    ''' in VB stores Date.MinValue, which is the same no-birth-date marker the constructor sets.
    ''' </summary>
    Private dtGeburtsdatum As Date
    Private sGeburtsort As String

    ''' <summary>
    ''' The NWR fields are independent of the address fields above. No member copies or derives them
    ''' from Land, Nachname or any other field, so each must be set on its own.
    ''' </summary>
    Private sNWRPersonID As String
    Private sNWRErlaubnisID As String
    Private sNWRStaatCode As String
    Private sNWRStaat As String
    Private sNWRStaatCodeVersion As String

    Public Sub New()
        ' 0 is also what GetAdressId returns when no address matches.
        nId = 0
        ' Every read-back is "" only while the setter has not been given Nothing. A setter called
        ' with Nothing stores Nothing, so for that field callers must handle Nothing again.
        sAnrede = String.Empty
        sFirmenname = String.Empty
        sNachname = String.Empty
        sVorname = String.Empty
        sStrasse = String.Empty
        sPostfach = String.Empty
        sPLZ = String.Empty
        sOrt = String.Empty
        sLand = String.Empty
        sTelefon = String.Empty
        sTelefax = String.Empty
        sMobilfunk = String.Empty
        sEMail = String.Empty
        ' Date.MinValue means "no birth date". SaveAdresse skips MinValue and MaxValue, so the
        ' Geburtsdatum column keeps whatever it held before.
        dtGeburtsdatum = Date.MinValue
        sGeburtsort = String.Empty

        sNWRPersonID = String.Empty
        sNWRErlaubnisID = String.Empty
        sNWRStaatCode = String.Empty
        sNWRStaat = String.Empty
        sNWRStaatCodeVersion = String.Empty
    End Sub

    ''' <summary>
    ''' Id only selects the row that SaveAdresse updates when bNeu is False. It is never written
    ''' into a column.
    ''' </summary>
    Public Property Id() As Integer
        Get
            Return nId
        End Get
        Set(ByVal value As Integer)
            ' Any Integer is accepted, including 0 and negative values. Nothing here checks that
            ' the number names an existing row.
            nId = value
        End Set
    End Property

    Friend Property Anrede() As String
        Get
            Return sAnrede
        End Get
        Set(ByVal value As String)
            sAnrede = value
        End Set
    End Property

    Friend Property Firmenname() As String
        Get
            Return sFirmenname
        End Get
        Set(ByVal value As String)
            sFirmenname = value
        End Set
    End Property

    Friend Property Nachname() As String
        Get
            Return sNachname
        End Get
        Set(ByVal value As String)
            sNachname = value
        End Set
    End Property

    Friend Property Vorname() As String
        Get
            Return sVorname
        End Get
        Set(ByVal value As String)
            sVorname = value
        End Set
    End Property

    Friend Property Strasse() As String
        Get
            Return sStrasse
        End Get
        Set(ByVal value As String)
            sStrasse = value
        End Set
    End Property

    ''' <summary>
    ''' Postfach and the other Public members are Public, while Strasse and its neighbours are
    ''' Friend. Because the class itself is Friend, every member is reachable only from within the
    ''' same assembly.
    ''' </summary>
    Public Property Postfach() As String
        Get
            Return sPostfach
        End Get
        Set(ByVal value As String)
            sPostfach = value
        End Set
    End Property

    Friend Property PLZ() As String
        Get
            Return sPLZ
        End Get
        Set(ByVal value As String)
            sPLZ = value
        End Set
    End Property

    Friend Property Ort() As String
        Get
            Return sOrt
        End Get
        Set(ByVal value As String)
            sOrt = value
        End Set
    End Property

    Friend Property Land() As String
        Get
            Return sLand
        End Get
        Set(ByVal value As String)
            sLand = value
        End Set
    End Property

    Friend Property Telefon() As String
        Get
            Return sTelefon
        End Get
        Set(ByVal value As String)
            sTelefon = value
        End Set
    End Property

    Public Property Telefax() As String
        Get
            Return sTelefax
        End Get
        Set(ByVal value As String)
            sTelefax = value
        End Set
    End Property

    Public Property Mobilfunk() As String
        Get
            Return sMobilfunk
        End Get
        Set(ByVal value As String)
            sMobilfunk = value
        End Set
    End Property

    Public Property EMail() As String
        Get
            Return sEMail
        End Get
        Set(ByVal value As String)
            sEMail = value
        End Set
    End Property

    ''' <summary>
    ''' The getter returns the stored value unchanged, including any time-of-day part that a caller
    ''' put into it.
    ''' </summary>
    Public Property Geburtsdatum() As Date
        Get
            Return dtGeburtsdatum
        End Get
        Set(ByVal value As Date)
            ' No range check happens here, so a future date is stored as given. Only MinValue is
            ' set by this class as the empty marker.
            dtGeburtsdatum = value
        End Set
    End Property

    Public Property Geburtsort() As String
        Get
            Return sGeburtsort
        End Get
        Set(ByVal value As String)
            sGeburtsort = value
        End Set
    End Property

    'Neue NWR-Anforderung
    Public Property NWRPersonID() As String
        Get
            Return sNWRPersonID
        End Get
        Set(ByVal value As String)
            ' The person id is kept as free text. Its format is not checked, and an empty value
            ' cannot be told apart from one that was never set.
            sNWRPersonID = value
        End Set
    End Property

    'Neue NWR-Anforderung
    Public Property NWRErlaubnisID() As String
        Get
            Return sNWRErlaubnisID
        End Get
        Set(ByVal value As String)
            sNWRErlaubnisID = value
        End Set
    End Property
    ''' <summary>
    ''' NWRStaatCode, NWRStaat and NWRStaatCodeVersion each go into a column of the same name.
    ''' Nothing here checks that the three agree with each other.
    ''' </summary>
    Public Property NWRStaatCode() As String
        Get
            Return sNWRStaatCode
        End Get
        Set(ByVal value As String)
            sNWRStaatCode = value
        End Set
    End Property
    Public Property NWRStaat() As String
        Get
            Return sNWRStaat
        End Get
        Set(ByVal value As String)
            sNWRStaat = value
        End Set
    End Property
    Public Property NWRStaatCodeVersion() As String
        Get
            Return sNWRStaatCodeVersion
        End Get
        Set(ByVal value As String)
            ' Setting the version does not touch NWRStaatCode or NWRStaat. For example, changing
            ' only the code leaves the old state name and version in place.
            sNWRStaatCodeVersion = value
        End Set
    End Property
End Class
