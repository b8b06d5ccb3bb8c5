''' <summary>
''' Holds one authorization record for an address: sequence number, authorization id, EWB and its
''' number, validity range, issuing authority and issue date. The constructor sets the number to 0,
''' every string to String.Empty and every date to Date.MinValue, so a fresh object has no Nothing
''' values. Date.MinValue acts as the no-date marker: clsAdresspeicherung.SaveBerechtigung skips
''' dates equal to it or to Date.MaxValue. The properties store and return values without
''' validation. LfdNr, together with the address id, identifies the database row when
''' SaveBerechtigung updates an existing record.
''' </summary>
Public Class clsBerechtigung

    Private nLfdNr As Integer
    Private sNWRErlaubnisId As String
    Private sEWB As String
    Private sEWBNummer As String
    Private dtGueltigVon As Date
    Private dtGueltigBis As Date
    Private sAusstellungsbehoerde As String
    Private dtAusstellungsdatum As Date

    Public Sub New()
        nLfdNr = 0
        sNWRErlaubnisId = String.Empty
        sEWB = String.Empty
        sEWBNummer = String.Empty
        dtGueltigVon = Date.MinValue
        dtGueltigBis = Date.MinValue
        sAusstellungsbehoerde = String.Empty
        dtAusstellungsdatum = Date.MinValue
    End Sub

    Public Property LfdNr() As Integer
        Get
            Return nLfdNr
        End Get
        Set(ByVal value As Integer)
            nLfdNr = value
        End Set
    End Property

    Public Property NWRErlaubnisId() As String
        Get
            Return sNWRErlaubnisId
        End Get
        Set(ByVal value As String)
            sNWRErlaubnisId = value
        End Set
    End Property

    Public Property EWB() As String
        Get
            Return sEWB
        End Get
        Set(ByVal value As String)
            sEWB = value
        End Set
    End Property

    Public Property EWBNummer() As String
        Get
            Return sEWBNummer
        End Get
        Set(ByVal value As String)
            sEWBNummer = value
        End Set
    End Property

    Public Property GueltigVon() As Date
        Get
            Return dtGueltigVon
        End Get
        Set(ByVal value As Date)
            dtGueltigVon = value
        End Set
    End Property

    Public Property GueltigBis() As Date
        Get
            Return dtGueltigBis
        End Get
        Set(ByVal value As Date)
            dtGueltigBis = value
        End Set
    End Property

    Public Property Ausstellungsbehoerde() As String
        Get
            Return sAusstellungsbehoerde
        End Get
        Set(ByVal value As String)
            sAusstellungsbehoerde = value
        End Set
    End Property

    Public Property Ausstellungsdatum() As Date
        Get
            Return dtAusstellungsdatum
        End Get
        Set(ByVal value As Date)
            dtAusstellungsdatum = value
        End Set
    End Property

End Class
