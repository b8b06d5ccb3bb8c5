Imports System.Security.Cryptography
Imports System.Text
Imports Calrador.Common.Security.Cryptography

Namespace Global.Calrador.Shared.Cryptv6

    ''' <summary>
    ''' Ver- und Entschlüsselt die Passwörter der Grundlagen mit einem Schlüsselwort (z.B. Benutzer
    ''' oder Anwenderkennung). Die Verschlüsselung macht cTripleDES aus Calrador.Common; Schlüssel
    ''' und Vektor werden aus dem Schlüsselwort gebildet. Ein leerer Text bleibt leer, damit ein
    ''' nicht hinterlegtes Passwort als leer erkannt wird.
    ''' </summary>
    Friend Class Crypt

        Friend Function Encryp(ByVal sText As String, ByVal sKey As String) As String
            If String.IsNullOrEmpty(sText) Then Return String.Empty
            Return GetTripleDES(sKey).gsEncrypt(sText)
        End Function

        ''' <summary>
        ''' Gibt bei falschem Schlüsselwort oder ungültigem Text einen leeren String zurück.
        ''' </summary>
        Friend Function Decryp(ByVal sText As String, ByVal sKey As String) As String
            If String.IsNullOrEmpty(sText) Then Return String.Empty
            Return GetTripleDES(sKey).gsDecrypt(sText)
        End Function

        Private Function GetTripleDES(ByVal sKey As String) As cTripleDES
            Dim aHash() As Byte
            Dim aKey(23) As Byte
            Dim aIV(7) As Byte

            Using oSHA As SHA256 = SHA256.Create()
                aHash = oSHA.ComputeHash(Encoding.UTF8.GetBytes(If(sKey, String.Empty)))
            End Using
            Array.Copy(aHash, 0, aKey, 0, 24)
            Array.Copy(aHash, 24, aIV, 0, 8)

            Return New cTripleDES(aKey, aIV)
        End Function

    End Class

End Namespace
