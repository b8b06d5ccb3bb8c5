Namespace Global.Calrador.Sage.IxsaTor.ConnectorNWR.Objects

    ''' <summary>
    ''' Die Angaben, die eine Waffe und ein Waffenteil gemeinsam haben. Codes stehen als Text, so wie
    ''' sie im XWaffeKatalog (xw_Code) und in den Büchern stehen.
    ''' </summary>
    Public MustInherit Class WaffeBasis
        Public Property meldungID As Integer
        Public Property serialNr As String
        Public Property modelBez As String
        Public Property kategorie As String
        Public Property herstellerBezCode As String
        Public Property herstellerBezCodeVer As String
        Public Property herstellerBezText As String
        Public Property kaliber1Code As String
        Public Property kaliber2Code As String
        Public Property kaliber3Code As String
        Public Property kaliber4Code As String
        Public Property kaliber1CodeVer As String
        Public Property kaliber2CodeVer As String
        Public Property kaliber3CodeVer As String
        Public Property kaliber4CodeVer As String
        Public Property anlage1 As String
        Public Property feingliederung As String
        Public Property technischeAusfuehrung As String
    End Class

    ''' <summary>
    ''' Eine Waffe einer Meldung. Ohne Seriennummer und NWR-Id steht sie nur als Hülle für ihre
    ''' Waffenteile (Meldungen aus dem Waffenteilebuch); das Hauptteil ist dann waffenteilen(0).
    ''' </summary>
    Public Class Waffe
        Inherits WaffeBasis
        Public Property meldungsart As Integer
        Public Property waffeNWR_ID As String
        Public Property aktionsdatum As Date
        Public Property JahrErwerb As Integer
        Public Property HstJahr As Integer
        Public Property artAustauschCode As String
        Public Property fertigstellungArtCode As String
        Public Property fertigstellungArtCodeVer As String
        Public Property artAbhandenkommen As String
        Public Property inBesitz As Boolean
        Public Property istUmgebauteWaffe As Boolean
        Public Property waffenteilen As List(Of Waffenteil)
    End Class

    Public Class Waffenteil
        Inherits WaffeBasis
        ''' <summary>
        ''' 0 für das gemeldete Hauptteil, ab 1 für die Teile darunter.
        ''' </summary>
        Public Property laufendeNr As Integer
        Public Property waffeteilNWR_ID As String
        Public Property wesentlichesWT As String
        Public Property wesentlichesWTVer As String
        Public Property istEingebaut As Boolean
    End Class

    ''' <summary>
    ''' Die Gegenseite einer Meldung: bei einem Erwerb der Überlasser, bei einer Überlassung der
    ''' Erwerber. Sie steht entweder über das Paar Personen-Id/Erlaubnis-Id oder über kontakt.
    ''' </summary>
    Public Class Erwerber
        Public Property meldungID As Integer
        Public Property geplantesDatum As Date
        Public Property ueberlasserPersonID As String
        Public Property erwerberPersonID As String
        Public Property erwerbsErlaubnisID As String
        Public Property erwerbersartCode As String
        Public Property ueberlassungsartCode As String
        Public Property grundEntfallAnzeigepflicht As String
        Public Property einfuhrerlaubnisID As String
        Public Property ausfuhrerlaubnisID As String
        Public Property inBesitz As Boolean
        Public Property kontakt As Kontakt
    End Class

    ''' <summary>
    ''' Eine Firma (natuerlichePerson = False); eine natürliche Person ist ein Person.
    ''' </summary>
    Public Class Kontakt
        Public Property name As String
        Public Property natuerlichePerson As Boolean
        Public Property anschrift As Anschrift
    End Class

    Public Class Person
        Inherits Kontakt
        Public Property vorname As String
        Public Property geburtsort As String
        Public Property geburtstag As Date?
    End Class

    Public Class Anschrift
        Public Property strasse As String
        Public Property hausnummer As String
        Public Property postfach As String
        Public Property plz As String
        Public Property ort As String
        Public Property staat As String
        Public Property staatCodeVer As String
    End Class

    ''' <summary>
    ''' orgWaffe trägt Meldungs-Id, Meldungsart und die NWR-Id des umgebauten Gegenstands,
    ''' umbauWaffe seinen Stand nach dem Umbau.
    ''' </summary>
    Public Class Umbau
        Public Property orgWaffe As Waffe
        Public Property umbauWaffe As Waffe
    End Class

    ''' <summary>
    ''' origWaffe trägt Meldungs-Id, Meldungsart und die NWR-Id, korrekturWaffe die berichtigten Daten.
    ''' </summary>
    Public Class Korrektur
        Public Property origWaffe As Waffe
        Public Property korrekturWaffe As Waffe
    End Class

    ''' <summary>
    ''' Rückabwicklung der Meldung oldMeldungID unter der neuen Meldungs-Id meldungID.
    ''' </summary>
    Public Class Transaktion
        Public Property meldungID As Integer
        Public Property oldMeldungID As Integer
        Public Property oldMeldungsart As String
    End Class

End Namespace
