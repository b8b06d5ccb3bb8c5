Imports Ionic.Zip
Imports System.Text

Namespace ZIP
    Public Class cEVBEVIOZip
        Public Property mlExceptions As List(Of Exception) = New List(Of Exception)
        ''' <summary>
        ''' Erstellt eine Zip Datei
        ''' </summary>
        ''' <param name="psFilePath">Pfad zu einer Datei</param>
        ''' <param name="psZipPath">Pfad zur erstellenden Zip Datei</param>
        ''' <returns>Boolean</returns>
        ''' <remarks></remarks>
        Public Function gbZipSingleFile(ByVal psFilePath As String, ByVal psZipPath As String) As Boolean
            Try
                Using zip As ZipFile = New ZipFile(psZipPath)
                    zip.CompressionLevel = Ionic.Zlib.CompressionLevel.BestCompression
                    zip.UseZip64WhenSaving = Zip64Option.AsNecessary
                    zip.AddFile(psFilePath, String.Empty)
                    zip.Save()
                End Using
                Return True
            Catch ex As Exception
                mlExceptions.Add(ex)
                Return False
            End Try
        End Function
        ''' <summary>
        ''' Erstellt eine Zip Datei
        ''' </summary>
        ''' <param name="psFilePath">Pfad zu einer Datei</param>
        ''' <param name="psZipPath">Pfad zur erstellenden Zip Datei</param>
        ''' <param name="psPassword">Kennwort für die Zip Datei</param>
        ''' <returns>Boolean</returns>
        ''' <remarks></remarks>
        Public Function gbZipSingleFile(ByVal psFilePath As String, ByVal psZipPath As String, _
                                        psPassword As String) As Boolean
            Try
                Using zip As ZipFile = New ZipFile(psZipPath)
                    zip.CompressionLevel = Ionic.Zlib.CompressionLevel.BestCompression
                    zip.UseZip64WhenSaving = Zip64Option.AsNecessary
                    zip.Password = psPassword
                    zip.AddFile(psFilePath, String.Empty)
                    zip.Save()
                End Using
                Return True
            Catch ex As Exception
                mlExceptions.Add(ex)
                Return False
            End Try
        End Function
        ''' <summary>
        ''' Entpackt eine Zip Datei
        ''' </summary>
        ''' <param name="psZipPath">Zip Datei</param>
        ''' <param name="psTargetDir">Zielpfad</param>
        ''' <returns>Boolean</returns>
        ''' <remarks></remarks>
        Public Function gbUnzipFile(ByVal psZipPath As String, ByVal psTargetDir As String, _
                                    pbOverwriteExistingFiles As Boolean) As Boolean
            Try
                Using zip As ZipFile = ZipFile.Read(psZipPath)
                    If pbOverwriteExistingFiles = True Then
                        zip.ExtractAll(psTargetDir, ExtractExistingFileAction.OverwriteSilently)
                    Else
                        zip.ExtractAll(psTargetDir, ExtractExistingFileAction.DoNotOverwrite)
                    End If
                End Using
                Return True
            Catch ex As Exception
                mlExceptions.Add(ex)
                Return False
            End Try
        End Function
        ''' <summary>
        ''' Erstellt eine Zipdatei aus einem kompletten Dateiverzeichnis
        ''' </summary>
        ''' <param name="psDirPath">Verzeichnispfad zur Datei</param>
        ''' <param name="psZipPath">Pfad zur erstellenden Zip Datei</param>
        ''' <param name="pbIncludeSubdirs">Boolean: Komplettes Verzeichnis zippen</param>
        ''' <returns>Boolean</returns>
        ''' <remarks></remarks>
        Public Function gbZipDirectory(ByVal psDirPath As String, ByVal psZipPath As String, _
                                            pbIncludeSubdirs As Boolean) As Boolean
            Try
                Using zip As ZipFile = New ZipFile(psZipPath)
                    zip.CompressionLevel = Ionic.Zlib.CompressionLevel.BestCompression
                    zip.UseZip64WhenSaving = Zip64Option.AsNecessary
                    zip.AddSelectedFiles("name = *.*", psDirPath, String.Empty, pbIncludeSubdirs)
                    zip.Save()
                End Using
                Return True
            Catch ex As Exception
                mlExceptions.Add(ex)
                Return False
            End Try
        End Function
        ''' <summary>
        ''' Erstellt eine Zipdatei aus einem Dateiverzeichnis mit Filterung nach Dateiendungen
        ''' </summary>
        ''' <param name="psDirPath">Verzeichnispfad zur Datei</param>
        ''' <param name="psZipPath">Pfad zur erstellenden Zip Datei</param>
        ''' <param name="pbIncludeSubdirs">Boolean: Komplettes Verzeichnis zippen</param>
        ''' <param name="psFileExtensionsFilter">Dateiendungen. Syntax: "*.pdf;*.txt"</param>
        ''' <returns>Boolean</returns>
        ''' <remarks></remarks>
        Public Function gbZipDirectory(ByVal psDirPath As String, ByVal psZipPath As String, _
                                            pbIncludeSubdirs As Boolean, ByVal psFileExtensionsFilter As String) As Boolean
            Try
                Using zip As ZipFile = New ZipFile(psZipPath)
                    zip.CompressionLevel = Ionic.Zlib.CompressionLevel.BestCompression
                    zip.UseZip64WhenSaving = Zip64Option.AsNecessary
                    Dim sFileExtensions() As String
                    If psFileExtensionsFilter.Trim.Length = 0 Then
                        psFileExtensionsFilter = "*.*"
                        sFileExtensions = psFileExtensionsFilter.Split(";"c)
                    Else
                        sFileExtensions = psFileExtensionsFilter.Split(";"c)
                    End If
                    Dim sb As New StringBuilder
                    '...create variable string from string array elements that contain the needed file extensions
                    For i As Integer = 0 To sFileExtensions.Length - 1
                        If i = 0 Then
                            sb.Append("name = " + sFileExtensions(i).ToString)
                        Else
                            sb.Append(" OR name = " + sFileExtensions(i).ToString)
                        End If
                    Next
                    zip.AddSelectedFiles(sb.ToString, psDirPath, String.Empty, pbIncludeSubdirs)
                    zip.Save()
                End Using
                Return True
            Catch ex As Exception
                mlExceptions.Add(ex)
                Return False
            End Try
        End Function
    End Class
End Namespace
