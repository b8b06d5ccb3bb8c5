Imports Calrador.Common.Security
Imports Calrador.Common.Security.Cryptography

''' <summary>
''' Checks the symmetric string ciphers and the MD5 helpers through their public calls. Each cipher
''' must turn its own output back into the input, and must return an empty string for text it cannot
''' decrypt. The hash tests compare results against fixed Base64 and hexadecimal digests.
''' </summary>
Public Class CryptographyTests

    <Fact>
    Public Sub Rijndael128_RoundTripsUmlautsAndRejectsForeignText()
        Dim oCrypt As New cRijndael128
        ' The 300 leading characters make the text longer than one cipher block, so padding is
        ' tested beyond a single block, not only the umlauts.
        Dim sText As String = New String("x"c, 300) & " Äpfel, Öl und Übermut 123"
        Dim sCipher As String = oCrypt.gsEncrypt(sText)

        Assert.NotEqual(sText, sCipher)
        Assert.Equal(sText, oCrypt.gsDecrypt(sCipher))
        ' Text that is no cipher of this key (bad Base64 or wrong block length) gives "".
        Assert.Equal("", oCrypt.gsDecrypt("@@@"))
        Assert.Equal("", oCrypt.gsDecrypt(New cTripleDES().gsEncrypt("abcdefghijklmnopqrstuvw")))
    End Sub

    <Fact>
    Public Sub TripleDES_RoundTripsAndWrongKeyGivesEmpty()
        Dim oDefault As New cTripleDES
        Dim sCipher As String = oDefault.gsEncrypt("Grüße ß m³")

        Assert.Equal("Grüße ß m³", oDefault.gsDecrypt(sCipher))
        Dim oOther As New cTripleDES(System.Text.Encoding.UTF8.GetBytes("ABCDEFGHIJKLMNOPQRSTUVWX"),
                                     System.Text.Encoding.UTF8.GetBytes("12345678"))
        ' A second instance built with different key bytes must not read the default instance's
        ' cipher, even though that cipher is well-formed.
        Assert.Equal("", oOther.gsDecrypt(sCipher))
        Assert.Equal("", oDefault.gsDecrypt("no base64!"))
    End Sub

    <Fact>
    Public Sub MD5_HashesTextAndFiles()
        ' MD5 of the UTF-16 bytes of "abc", Base64.
        Assert.Equal("zhRzz4DGs/2o49/ABq3DFQ==", New cMD5().gsGenerateHash("abc"))

        Dim sFile As String = Path.GetTempFileName()
        Try
            File.WriteAllText(sFile, "abc")
            ' md5("abc") = 900150983cd24fb0d6963f7d28e17f72: every byte as two hex digits.
            Assert.Equal("900150983CD24FB0D6963F7D28E17F72", New cMD5FileHash().gsGetMD5FileHash(sFile))
        Finally
            File.Delete(sFile)
        End Try
        ' The file has already been deleted here, so a missing file must give an empty string
        ' instead of throwing.
        Assert.Equal("", New cMD5FileHash().gsGetMD5FileHash(sFile))
    End Sub

End Class
