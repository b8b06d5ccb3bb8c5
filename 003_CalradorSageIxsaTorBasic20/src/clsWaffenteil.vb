''' <summary>
''' Stellt die für einen Waffenteil-Datensatz relevanten Eigenschaften zur Verfügung
''' </summary>
Public Class clsWaffenteil
    ''' <summary>
    ''' Id and LfdNr default to 0 and every String field to Nothing until set. The class only holds
    ''' values and does no validation, formatting or database access of its own.
    ''' </summary>
    Private nId As Integer
    Private sWTBuch As String
    Private sWaBuch As String
    Private nLfdNr As Integer
    Private sBezeichnung As String
    Private sSeriennummer As String
    ''' <summary>
    ''' Both NWR values are kept as text, so any parsing or checking is left to the code that fills
    ''' or reads them. Setting one never changes another property.
    ''' </summary>
    Private sNWRWaffenteilID As String
    Private sNWRWesentlichesWaffenteil As String

    Public Property Id() As Integer
        Get
            Return nId
        End Get
        Set(ByVal value As Integer)
            nId = value
        End Set
    End Property

    Public Property WTBuch() As String
        Get
            Return sWTBuch
        End Get
        Set(ByVal value As String)
            sWTBuch = value
        End Set
    End Property

    Public Property WaBuch() As String
        Get
            Return sWaBuch
        End Get
        Set(ByVal value As String)
            sWaBuch = value
        End Set
    End Property

    Public Property LfdNr() As Integer
        Get
            Return nLfdNr
        End Get
        Set(ByVal value As Integer)
            nLfdNr = value
        End Set
    End Property


    Public Property Bezeichnung() As String
        Get
            Return sBezeichnung
        End Get
        Set(ByVal value As String)
            sBezeichnung = value
        End Set
    End Property


    Public Property Seriennummer() As String
        Get
            Return sSeriennummer
        End Get
        Set(ByVal value As String)
            sSeriennummer = value
        End Set
    End Property

    Public Property NWRWaffenteilID() As String
        Get
            Return sNWRWaffenteilID
        End Get
        Set(ByVal value As String)
            sNWRWaffenteilID = value
        End Set
    End Property

    Public Property NWRWesentlichesWaffenteil() As String
        Get
            Return sNWRWesentlichesWaffenteil
        End Get
        Set(ByVal value As String)
            sNWRWesentlichesWaffenteil = value
        End Set
    End Property

End Class
