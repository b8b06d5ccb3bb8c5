Imports System.Security.Cryptography
Imports System.IO
Imports System.Text

Namespace Security
Public Class cMD5FileHash
    ''' <summary>
    ''' Returns the file's MD5 digest as 32 uppercase hex digits, two per byte, or String.Empty if
    ''' the file cannot be opened or read.
    ''' </summary>
    Public Function gsGetMD5FileHash(ByVal psFilePath As String) As String
        Dim oFS As FileStream = Nothing
        Dim oMD5Provider As MD5CryptoServiceProvider = Nothing
        Dim aMD5Hash() As Byte
        Dim sbMD5Hash As StringBuilder
        Try
            ' Opened read-only with FileShare.Read, so other processes may read the file
            ' meanwhile; the buffer is 8192 bytes.
            oFS = New FileStream(psFilePath, FileMode.Open, FileAccess.Read, FileShare.Read, 8192)
            oMD5Provider = New MD5CryptoServiceProvider
            ' ComputeHash reads the stream to its end and also stores the digest in the Hash
            ' property used below.
            oMD5Provider.ComputeHash(oFS)
            oFS.Close()
            aMD5Hash = oMD5Provider.Hash
            sbMD5Hash = New StringBuilder
            For Each oByte As Byte In aMD5Hash
                sbMD5Hash.Append(String.Format("{0:X2}", oByte))
            Next
            Return sbMD5Hash.ToString
        Catch ex As Exception
            ' Fehler werden nicht zurückgegeben
            Return String.Empty
        Finally
            ' Runs on both paths, so the stream is also closed when an exception skipped the
            ' earlier Close.
            If oFS IsNot Nothing Then
                oFS.Close()
                oFS.Dispose()
                oFS = Nothing
            End If
            If oMD5Provider IsNot Nothing Then
                oMD5Provider.Clear()
            End If
            oMD5Provider = Nothing
            sbMD5Hash = Nothing
            aMD5Hash = Nothing
        End Try
    End Function

End Class
End Namespace
