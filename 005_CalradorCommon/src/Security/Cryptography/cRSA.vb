Imports System.Security.Cryptography
Imports System.Text

Namespace Security.Cryptography
    ''' <summary>
    ''' Encrypts and decrypts short strings with RSA OAEP, using an embedded XML key picked by key
    ''' size; each call loads that key into a fresh provider and exchanges text as Base64.
    ''' </summary>
    Public Class cRSA
        ''' <summary>
        ''' Bit length of the key; it also picks the embedded key in msGetKeyString, which only
        ''' knows 1024, 2048 and 4096.
        ''' </summary>
        Private _mnKeysize As Integer
        ''' <summary>
        ''' Formatter and deformatter are reused across calls; each encrypt or decrypt sets the key
        ''' on them first.
        ''' </summary>
        Private KeyExchangeFormater As RSAOAEPKeyExchangeFormatter = New RSAOAEPKeyExchangeFormatter
        Private KeyExchangeDeformatter As RSAOAEPKeyExchangeDeformatter = New RSAOAEPKeyExchangeDeformatter

        Private Shared ReadOnly _msRsaKey4096 As String = "<RSA_PRIVATE_KEY_4096_PLACEHOLDER/>"
        Private Shared ReadOnly _msRsaKey2048 As String = "<RSA_PRIVATE_KEY_2048_PLACEHOLDER/>"
        Private Shared ReadOnly _msRsaKey1024 As String = "<RSA_PRIVATE_KEY_1024_PLACEHOLDER/>"

        Public Sub New()
            _mnKeysize = 1024
        End Sub
        ''' <summary>
        ''' The enum's integer value is the bit count, so Key_2048 gives 2048.
        ''' </summary>
        Public Sub New(pnKeysize As mCryptographyEnums.RSAKeySize)
            _mnKeysize = pnKeysize
        End Sub

        Public Function gsEncrypt(psTextToEncrypt As String) As String
            Dim ret As String
            Dim EncryptedBytes() As Byte

            ' The size only sizes the provider; FromXmlString then replaces its key with the
            ' embedded one.
            Dim RSA As New RSACryptoServiceProvider(_mnKeysize)

            Try
                RSA.FromXmlString(msGetKeyString)
                KeyExchangeFormater.SetKey(RSA)
                ' Umlauts are spelled out because ASCIIEncoding would turn each into a question
                ' mark.
                psTextToEncrypt = psTextToEncrypt.Replace("ä", "ae")
                psTextToEncrypt = psTextToEncrypt.Replace("Ä", "Ae")
                psTextToEncrypt = psTextToEncrypt.Replace("ö", "oe")
                psTextToEncrypt = psTextToEncrypt.Replace("Ö", "Oe")
                psTextToEncrypt = psTextToEncrypt.Replace("ü", "ue")
                psTextToEncrypt = psTextToEncrypt.Replace("Ü", "Ue")

                Dim toEncryptBytes() As Byte = (New ASCIIEncoding).GetBytes(psTextToEncrypt)
                ' OAEP with SHA-1 caps input at key bytes minus 42, so a 1024-bit key takes at
                ' most 86 ASCII characters and yields 128 bytes, or 172 Base64 characters.
                EncryptedBytes = KeyExchangeFormater.CreateKeyExchange(toEncryptBytes)
                ret = Convert.ToBase64String(EncryptedBytes)
                Return ret
            Catch ex As Exception
                ' Logs and shows the error, then rethrows it unchanged to the caller.
                Console.WriteLine(Err.Description)
                MsgBox(Err.Description)
                Throw
            End Try
        End Function
        Public Function gsDecrypt(psEncryptedText As String) As String
            Dim DecryptedBytes() As Byte
            Dim ret As String
            Dim RSA As New RSACryptoServiceProvider(_mnKeysize)

            Try
                RSA.FromXmlString(msGetKeyString)
                KeyExchangeDeformatter.SetKey(RSA)

                ' Input must be the Base64 of one block made with the same embedded key.
                Dim encBytes() As Byte = Convert.FromBase64String(psEncryptedText)
                DecryptedBytes = KeyExchangeDeformatter.DecryptKeyExchange(encBytes)
                ret = GetStringFromByteArray(DecryptedBytes)
                ' Each two-letter spelling from gsEncrypt is mapped back to its umlaut.
                ret = ret.Replace("ae", "ä")
                ret = ret.Replace("Ae", "Ä")
                ret = ret.Replace("oe", "ö")
                ret = ret.Replace("Oe", "Ö")
                ret = ret.Replace("ue", "ü")
                ret = ret.Replace("Ue", "Ü")
                Return ret
            Catch ex As Exception
                Console.WriteLine(Err.Description)
                MsgBox(Err.Description)
                Throw
            End Try
        End Function


        Private Function msGetKeyString() As String
            Try
                Select Case _mnKeysize
                    Case 1024
                        Return _msRsaKey1024
                    Case 2048
                        Return _msRsaKey2048
                    Case 4096
                        Return _msRsaKey4096
                End Select
            Catch ex As Exception
                ' Any exception while choosing yields an empty key string.
                Return String.Empty
            End Try
        End Function

        Private Function GetByteArrayFromString(ByVal Text As String) As Byte()
            Dim ByteArray(Text.Length - 1) As Byte
            For Counter As Integer = 0 To Text.Length - 1
                ByteArray(Counter) = Asc(Mid(Text, Counter + 1, 1))
            Next
            Return (ByteArray)
        End Function
        ''' <summary>
        ''' Builds the string one Chr per byte, accumulating in the function's own return variable.
        ''' </summary>
        Private Function GetStringFromByteArray(ByRef bArray() As Byte) As String
            For ctr As Integer = 0 To bArray.Length - 1
                GetStringFromByteArray &= Chr(bArray(ctr))
            Next
        End Function
    End Class
End Namespace
