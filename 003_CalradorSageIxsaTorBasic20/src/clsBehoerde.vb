''' <summary>
''' Holds the contact data of an authority. Every field starts as String.Empty, so unset values read
''' as "" and not Nothing.
''' </summary>
Friend Class clsBehoerde

    ''' <summary>
    ''' There is no key field, so two instances with identical text cannot be told apart by any
    ''' identifier held in this class.
    ''' </summary>
    Private sBundesland As String
    Private sBezeichnung As String
    Private sStrasse As String
    Private sPLZ As String
    Private sOrt As String
    Private sTelefon As String
    Private sFax As String
    Private sEmail As String
    Private sZustaendig As String
    Private sAnmerkung As String

    Public Sub New()
        ' Starting every field at "" lets callers compare or concatenate without null checks. A
        ' setter given Nothing overrides this for that field.
        sBundesland = String.Empty
        sBezeichnung = String.Empty
        sStrasse = String.Empty
        sPLZ = String.Empty
        sOrt = String.Empty
        sTelefon = String.Empty
        sFax = String.Empty
        sEmail = String.Empty
        sZustaendig = String.Empty
        sAnmerkung = String.Empty
    End Sub

    ''' <summary>
    ''' The federal state is kept as free text with no list or check behind it.
    ''' </summary>
    Friend Property Bundesland() As String
        Get
            Return sBundesland
        End Get
        Set(ByVal value As String)
            ' Any string, including "" or Nothing, is accepted as is. Spelling variants of the
            ' same state stay distinct values.
            sBundesland = value
        End Set
    End Property

    Friend Property Bezeichnung() As String
        Get
            Return sBezeichnung
        End Get
        Set(ByVal value As String)
            sBezeichnung = value
        End Set
    End Property

    ''' <summary>
    ''' The properties appear in a different order from the fields. The order has no effect, because
    ''' each property reads and writes only its own field.
    ''' </summary>
    Friend Property Ort() As String
        Get
            Return sOrt
        End Get
        Set(ByVal value As String)
            sOrt = value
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

    Friend Property PLZ() As String
        Get
            Return sPLZ
        End Get
        Set(ByVal value As String)
            sPLZ = value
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

    ''' <summary>
    ''' Telefon, Fax and Email are stored without any format check, so a value such as "n/a" in
    ''' Email is kept unchanged.
    ''' </summary>
    Friend Property Fax() As String
        Get
            Return sFax
        End Get
        Set(ByVal value As String)
            sFax = value
        End Set
    End Property

    Friend Property Email() As String
        Get
            Return sEmail
        End Get
        Set(ByVal value As String)
            sEmail = value
        End Set
    End Property

    ''' <summary>
    ''' Zustaendig and Anmerkung are plain text with no fixed format.
    ''' </summary>
    Friend Property Zustaendig() As String
        Get
            Return sZustaendig
        End Get
        Set(ByVal value As String)
            sZustaendig = value
        End Set
    End Property

    Friend Property Anmerkung() As String
        Get
            Return sAnmerkung
        End Get
        Set(ByVal value As String)
            ' No length limit applies here, so any text the caller passes is held in full.
            sAnmerkung = value
        End Set
    End Property

End Class
