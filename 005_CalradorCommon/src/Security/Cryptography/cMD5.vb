Imports System.Security.Cryptography
Imports System.Text

Namespace Security.Cryptography

Public Class cMD5
    ''' <summary>
    ''' erzeugt aus einem Text einen MD5-Code
    ''' </summary>
    ''' <param name="SourceText">Quelltext</param>
    ''' <returns>MD5 Code</returns>
    Public Function gsGenerateHash(ByVal SourceText As String) As String
        Try
            'Create a UnicodeEncoder to convert between byte array and string.
            Dim ue As New UnicodeEncoding()
            Dim ByteSourceText() As Byte
            Dim ByteHash() As Byte

            'Convert the string into a byte array.
            ByteSourceText = ue.GetBytes(SourceText)

            'Create a new instance of the MD5CryptoServiceProvider object.
            Dim md5 As New MD5CryptoServiceProvider()

            'Compute the hash value from the source.
            ByteHash = md5.ComputeHash(ByteSourceText)
            Return Convert.ToBase64String(ByteHash)
        Catch
            'Ausnahmen nicht durchreichen
            Return String.Empty
        End Try
    End Function
End Class
End Namespace
