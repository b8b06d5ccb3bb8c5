' Stand-in for ISS.Tools.LicenseManager.clsLicenseManager, the client of the maker's licence server,
' which cannot be had. Written from the program's callers only: it names this machine's customer key
' and refuses every licence key, because no licence server can confirm one. The program's 30-day
' trial stays the way in.
Imports System.Security.Cryptography
Imports System.Text

Public Class clsLicenseManager

    Private Const CHARS As String = "ABCDEFGHJKLMNPQRSTUVWXYZ23456789"

    ''' <summary>
    ''' Kundenschlüssel dieses Rechners: vier Teile zu fünf Zeichen, getrennt durch "-",
    ''' gebildet aus dem Rechnernamen.
    ''' </summary>
    Public Function gsGetCustomerKey() As String
        Dim aHash() As Byte
        Dim oKey As New StringBuilder

        Using oSHA As SHA1 = SHA1.Create()
            aHash = oSHA.ComputeHash(Encoding.UTF8.GetBytes(Environment.MachineName.ToUpperInvariant()))
        End Using
        For i As Integer = 0 To 19
            If i > 0 AndAlso i Mod 5 = 0 Then oKey.Append("-"c)
            oKey.Append(CHARS(aHash(i) Mod CHARS.Length))
        Next

        Return oKey.ToString()
    End Function

    ''' <summary>
    ''' Prüft einen Lizenzschlüssel. Ohne Lizenzserver wird jeder Schlüssel abgelehnt:
    ''' keine verbleibenden Tage.
    ''' </summary>
    Public Function gbCheckLicenseCode(ByVal sCustomerKey As String, ByVal sLicenseKey As String, ByRef nDaysLeft As Integer) As Boolean
        nDaysLeft = 0
        Return False
    End Function

    ''' <summary>
    ''' Prüft einen Lizenzschlüssel. Ohne Lizenzserver wird jeder Schlüssel abgelehnt:
    ''' kein Freischaltcode.
    ''' </summary>
    Public Function gbCheckLicenseCode(ByVal sCustomerKey As String, ByVal sLicenseKey As String, ByRef sLicenseCode As String) As Boolean
        sLicenseCode = String.Empty
        Return False
    End Function

    ''' <summary>
    ''' Prüft einen Lizenzschlüssel samt NWR-Freischaltung. Ohne Lizenzserver wird jeder Schlüssel
    ''' abgelehnt: keine verbleibenden Tage, kein NWR.
    ''' </summary>
    Public Function gbCheckLicenseCodeSL(ByVal sCustomerKey As String, ByVal sLicenseKey As String, ByRef nDaysLeft As Integer, ByRef bNWR As Boolean) As Boolean
        nDaysLeft = 0
        bNWR = False
        Return False
    End Function

    ''' <summary>
    ''' Prüft einen Lizenzschlüssel samt NWR-Freischaltung. Ohne Lizenzserver wird jeder Schlüssel
    ''' abgelehnt: kein Freischaltcode, kein NWR.
    ''' </summary>
    Public Function gbCheckLicenseCodeSL(ByVal sCustomerKey As String, ByVal sLicenseKey As String, ByRef sLicenseCode As String, ByRef bNWR As Boolean) As Boolean
        sLicenseCode = String.Empty
        bNWR = False
        Return False
    End Function

End Class
