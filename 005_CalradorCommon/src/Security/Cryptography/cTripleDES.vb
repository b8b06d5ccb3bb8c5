Imports System.Security.Cryptography
Imports System.IO
Imports System.Text

Namespace Security.Cryptography
    Public Class cTripleDES
        Private m_des As New TripleDESCryptoServiceProvider      ' TripleDES provider
        Private m_utf8 As New UTF8Encoding                       ' UTF8 encoder to convert text into binaries
        Private m_key As Byte()                                  ' Holds the provided key
        Private m_iv As Byte()                                   ' Holds the provided initialization vector
        ' Use fixed default key and vector
        Private ReadOnly mLocalKey() As Byte = System.Text.Encoding.UTF8.GetBytes("REPLACE_WITH_24BYTE_KEY!")    ' Local key
        Private ReadOnly mLocalIV() As Byte = System.Text.Encoding.UTF8.GetBytes("IV_PLACEHOLD")    ' Local vector

        ' Constructor with key and initialization vector
        Public Sub New(ByVal key() As Byte, ByVal iv() As Byte)
            m_key = key
            m_iv = iv
        End Sub

        ' Constructor using default key
        Public Sub New()
            ' Initialize class objects from TripleDES encoder
            m_key = mLocalKey
            m_iv = mLocalIV
        End Sub

        ' Encrypt
        Public Function gsEncrypt(ByVal psText As String) As String
            Try
                ' Convert text into byte string
                Dim msg() As Byte = m_utf8.GetBytes(psText)
                ' Encrypt input byte string into encrypted byte string
                Dim enc() As Byte = mbyTransform(msg, m_des.CreateEncryptor(m_key, m_iv))
                ' Return encrypted byte string as base64 encoded string
                Return System.Convert.ToBase64String(enc)
            Catch ex As Exception
                Throw
            End Try
        End Function

        ' Decrypt
        Public Function gsDecrypt(ByVal psText As String) As String
            Try
                ' Convert base64 text into encrypted byte string
                Dim enc() As Byte = System.Convert.FromBase64String(psText)
                ' Decrypt input encrypted byte string into byte string
                Dim Data() As Byte = mbyTransform(enc, m_des.CreateDecryptor(m_key, m_iv))
                ' Return decoded byte string as unicode string
                Return m_utf8.GetString(Data)
            Catch ex As Exception
                Return String.Empty
            End Try
        End Function

        ' Transform input depending on selected transform
        Private Function mbyTransform(ByVal input() As Byte, ByVal CryptoTransform As ICryptoTransform) As Byte()
            ' Create the necessary streams
            Dim result As MemoryStream = New MemoryStream           ' Holds the resulting transformed bytes
            Dim cs As CryptoStream = New CryptoStream(result, CryptoTransform, CryptoStreamMode.Write)

            Try
                ' Push the input  bytes through the cryptographic stream
                cs.Write(input, 0, input.Length)
                cs.FlushFinalBlock()

                ' Let result read all data from the cryptographic stream
                result.Position = 0
                Dim decrypted(CInt(result.Length() - 1)) As Byte
                result.Read(decrypted, 0, decrypted.Length)

                ' Return the decoded bytes
                Return decrypted
            Catch
                Throw
            Finally
                ' Close the streams
                result.Close()
                cs.Close()
            End Try
        End Function
    End Class
End Namespace
