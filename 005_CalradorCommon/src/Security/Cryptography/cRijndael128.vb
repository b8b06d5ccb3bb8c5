Imports System.Security
Imports System.Security.Cryptography
Imports System.Text
Imports System.IO

Namespace Security.Cryptography

''' <summary>
''' Encrypts text to Base64 and decrypts it back with a shared key and a fixed 16-byte
''' initialisation vector; both methods derive the same key and vector.
''' </summary>
Public Class cRijndael128
    ''' <summary>
    ''' Shared, and rewritten by both methods: after the first call it is exactly 32 characters, so
    ''' later calls leave it as it is.
    ''' </summary>
    Private Shared msKey As String = "<ENCRYPTION_KEY>"
    ''' <summary>
    ''' Returns the Base64 ciphertext, or String.Empty if any step fails, including when the input
    ''' is Nothing.
    ''' </summary>
    Public Function gsEncrypt(ByVal psTextToBeEncrypted As String) As String

        Dim lngByteKeyArray() As Byte
        Dim lngByteInitVecArray() As Byte
        Dim lngByteSource() As Byte
        Dim lngResult As String
        Dim aByteCipher() As Byte = Nothing
        Dim cse As CryptoStream = Nothing

        'Nur für Interoperabilität mit perio:
        lngByteInitVecArray = New Byte() {&H79, &HF1, &HA, &H1, &H84, &H4A, &HB, &H27, &HFF, &H5B, &H2D, &H4E, &HE, &HD3, &H16, &H3E}
        Dim lngMemoryStream As New MemoryStream
        Try
            ' Ö ö Ä ä Ü ü ß m³ ³
            psTextToBeEncrypted = psTextToBeEncrypted.Replace("ä", "ae")
            psTextToBeEncrypted = psTextToBeEncrypted.Replace("Ä", "Ae")
            psTextToBeEncrypted = psTextToBeEncrypted.Replace("ö", "oe")
            psTextToBeEncrypted = psTextToBeEncrypted.Replace("Ö", "Oe")
            psTextToBeEncrypted = psTextToBeEncrypted.Replace("ü", "ue")
            psTextToBeEncrypted = psTextToBeEncrypted.Replace("Ü", "Ue")
            ' Null characters are removed here, and gsDecrypt strips them from its result as well.
            psTextToBeEncrypted = StripNullCharacters(psTextToBeEncrypted)

            lngByteSource = Encoding.ASCII.GetBytes(psTextToBeEncrypted.ToCharArray)
            ' Rijndael erfordert 32 Byte Key-Länge
            Dim lngKeyLen As Integer = Len(msKey)
            ' Pads or truncates the key to 32 characters, which gives a 32-byte ASCII key, the
            ' 256-bit Rijndael key size. Example: a 20-character key gets 12 "X" appended; a
            ' 40-character key keeps its first 32.
            If lngKeyLen >= 32 Then
                msKey = Left(msKey, 32)
            Else
                lngKeyLen = Len(msKey)
                lngKeyLen = 32 - lngKeyLen
                msKey = msKey + StrDup(lngKeyLen, "X")
            End If

            lngByteKeyArray = Encoding.ASCII.GetBytes(msKey.ToCharArray)

            Dim lngRijndael As New RijndaelManaged
            ' RijndaelManaged defaults to a 128-bit block, CBC mode and PKCS7 padding, so the
            ' 16-byte vector matches the block size and the ciphertext length is a multiple of 16.
            cse = New CryptoStream(lngMemoryStream, lngRijndael.CreateEncryptor(lngByteKeyArray, lngByteInitVecArray), CryptoStreamMode.Write)
            cse.Write(lngByteSource, 0, lngByteSource.Length)
            ' Writes the padded last block; without this call the ciphertext would lack it.
            cse.FlushFinalBlock()

            aByteCipher = lngMemoryStream.ToArray
            lngResult = Convert.ToBase64String(aByteCipher)
            Return lngResult
        Catch
            Return String.Empty
        Finally
            lngMemoryStream.Close()
            If cse IsNot Nothing Then
                cse.Close()
            End If
        End Try
    End Function

    ''' <summary>
    ''' Reverses gsEncrypt: decodes the Base64, decrypts with the same key and vector, removes nulls
    ''' and restores the umlauts. Failures are swallowed, so a wrong key or bad input gives an empty
    ''' or garbled string instead of an exception.
    ''' </summary>
    Public Function gsDecrypt(ByVal psStringToBeDecrypted As String) As String

        Dim lngByteKeyArray() As Byte
        Dim lngByteInitVecArray() As Byte
        Dim lngByteSource() As Byte
        Dim lngByteResult() As Byte = New Byte() {}
        Dim cse As CryptoStream = Nothing
        Dim lngMSDecryptionStream As MemoryStream = Nothing

        'Initialisierungsvektor
        ' Nur für Interoperabilität mit perio:
        lngByteInitVecArray = New Byte() {&H79, &HF1, &HA, &H1, &H84, &H4A, &HB, &H27, &HFF, &H5B, &H2D, &H4E, &HE, &HD3, &H16, &H3E}

        Dim lngRijndael As New RijndaelManaged
        Dim lngStrresult As String = String.Empty
        Try
            ' If decoding fails here, the buffer is still the empty array and the method returns
            ' an empty string.
            lngByteSource = Convert.FromBase64String(psStringToBeDecrypted)
            ' Rijndael erfordert 32 Byte Key-Länge
            Dim MyKeyLen As Integer = Len(msKey)
            If MyKeyLen >= 32 Then
                msKey = Left(msKey, 32)
            Else
                MyKeyLen = Len(msKey)
                MyKeyLen = 32 - MyKeyLen
                msKey = msKey + StrDup(MyKeyLen, "X")
            End If
            lngByteKeyArray = Encoding.ASCII.GetBytes(msKey.ToCharArray)

            ' ReDim takes an upper bound, so the buffer is one byte longer than the ciphertext and
            ' thus longer than the plaintext. Unused bytes stay zero and are removed by
            ' StripNullCharacters. Example: 32 cipher bytes give a 33-byte buffer, and a 20-byte
            ' plaintext leaves 13 zeros.
            ReDim lngByteResult(lngByteSource.Length)
            lngMSDecryptionStream = New MemoryStream(lngByteSource)
            cse = New CryptoStream(lngMSDecryptionStream, lngRijndael.CreateDecryptor(lngByteKeyArray, lngByteInitVecArray), CryptoStreamMode.Read)
            cse.Read(lngByteResult, 0, lngByteResult.Length)
            cse.FlushFinalBlock()
        Catch
            ' Fehler werden nicht ausgelöst, da indirekt der richtige Key überprüft wird
        Finally
            If lngMSDecryptionStream IsNot Nothing Then
                lngMSDecryptionStream.Close()
            End If
            ' After a failed read Close tries the final block again and throws the same error.
            Try
                If cse IsNot Nothing Then
                    cse.Close()
                End If
            Catch
            End Try
        End Try
        lngStrresult = StripNullCharacters(System.Text.ASCIIEncoding.ASCII.GetString(lngByteResult))

        ' Ö ö Ä ä Ü ü ß m³ ³
        lngStrresult = lngStrresult.Replace("ae", "ä")
        lngStrresult = lngStrresult.Replace("Ae", "Ä")
        lngStrresult = lngStrresult.Replace("oe", "ö")
        lngStrresult = lngStrresult.Replace("Oe", "Ö")
        lngStrresult = lngStrresult.Replace("ue", "ü")
        lngStrresult = lngStrresult.Replace("Ue", "Ü")

        Return lngStrresult
    End Function

    ''' <summary>
    ''' Removes every null character and returns String.Empty for a Nothing input, because the
    ''' length check below then throws.
    ''' </summary>
    Private Function StripNullCharacters(ByVal vstrStringWithNulls As String) As String
        Dim lngNullCharPos As Integer
        Dim lngStringWithoutNulls As String
        Try
            lngNullCharPos = 1
            lngStringWithoutNulls = vstrStringWithNulls

            Do While lngNullCharPos > 0
                ' InStr is 1-based and returns 0 when nothing is found, which ends the loop. The
                ' search restarts at the removed position because the following characters shift
                ' left. Example: "a", null, null, "b" finds position 2 twice and ends as "ab".
                lngNullCharPos = InStr(lngNullCharPos, _
                   lngStringWithoutNulls, vbNullChar)

                If lngNullCharPos > 0 Then
                    lngStringWithoutNulls = Left$(lngStringWithoutNulls, _
                       lngNullCharPos - 1) & _
                       Right$(lngStringWithoutNulls, _
                       Len(lngStringWithoutNulls) - lngNullCharPos)
                End If
                If lngNullCharPos > lngStringWithoutNulls.Length Then Exit Do
            Loop
            StripNullCharacters = lngStringWithoutNulls
        Catch
            Return String.Empty
        End Try
    End Function

End Class
End Namespace
