''' <summary>
''' Holds four settings with defaults: a count of 1, an empty serial-number string, a start number
''' of 1, and automatic numbering switched off. Each value is exposed through a Friend property that
''' stores whatever it is given. No range checks are made, so a zero or negative count or start
''' number is kept unchanged.
''' </summary>
Public Class clsOptionenDatensatzKopieren

    Private nAnzahl As Integer = 1
    Private sSeriennummer As String = String.Empty
    Private nStartnummer As Integer = 1
    Private bAutomatischeNummernvergabe As Boolean = False

#Region "PROPERTIES"

    Friend Property Anzahl() As Integer
        Get
            Return nAnzahl
        End Get
        Set(ByVal value As Integer)
            nAnzahl = value
        End Set
    End Property

    Friend Property Seriennummer() As String
        Get
            Return sSeriennummer
        End Get
        Set(ByVal value As String)
            sSeriennummer = value
        End Set
    End Property

    Friend Property Startnummer() As Integer
        Get
            Return nStartnummer
        End Get
        Set(ByVal value As Integer)
            nStartnummer = value
        End Set
    End Property

    Friend Property AutoNummernvergabe() As Boolean
        Get
            Return bAutomatischeNummernvergabe
        End Get
        Set(ByVal value As Boolean)
            bAutomatischeNummernvergabe = value
        End Set
    End Property

#End Region

End Class
