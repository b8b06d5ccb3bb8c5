Imports Calrador.Common.ZIP

''' <summary>
''' Each test gets its own temp folder, which the constructor fills with two top-level files and one
''' file in a subfolder, and Dispose deletes recursively. Archives made with cEVBEVIOZip are read
''' back through Unzip, which also asserts that extraction succeeded. File counts and contents then
''' show what was packed. Failures are expected as False results with entries in mlExceptions, not
''' as thrown exceptions.
''' </summary>
Public Class ZipTests
    Implements IDisposable

    ''' <summary>
    ''' A GUID without hyphens gives every test instance a separate folder.
    ''' </summary>
    Private ReadOnly _sRoot As String = Path.Combine(Path.GetTempPath(), "zip" & Guid.NewGuid().ToString("N"))

    Public Sub New()
        Directory.CreateDirectory(Path.Combine(_sRoot, "in", "sub"))
        File.WriteAllText(Path.Combine(_sRoot, "in", "a.txt"), "Waffenbuch")
        File.WriteAllText(Path.Combine(_sRoot, "in", "b.pdf"), "pdf")
        File.WriteAllText(Path.Combine(_sRoot, "in", "sub", "c.txt"), "sub")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(_sRoot, True)
    End Sub

    Private Function Unzip(oZip As cEVBEVIOZip, sZip As String, sName As String) As String
        Dim sOut As String = Path.Combine(_sRoot, sName)
        Assert.True(oZip.gbUnzipFile(sZip, sOut, True))
        Return sOut
    End Function

    <Fact>
    Public Sub ZipDirectory_AsTheVdbUploadDoes_RoundTrips()
        ' The VDB interface zips its folder into a file inside that same folder, without subfolders.
        Dim oZip As New cEVBEVIOZip
        Dim sZip As String = Path.Combine(_sRoot, "in", "4711.zip")
        Assert.True(oZip.gbZipDirectory(Path.Combine(_sRoot, "in"), sZip, False))

        Dim sOut As String = Unzip(oZip, sZip, "out")
        Assert.Equal("Waffenbuch", File.ReadAllText(Path.Combine(sOut, "a.txt")))
        Assert.True(File.Exists(Path.Combine(sOut, "b.pdf")))
        ' Only a.txt and b.pdf come out: the archive inside the zipped folder is not packed into
        ' itself, and with subfolders off, sub/c.txt is skipped.
        Assert.Equal(2, Directory.GetFiles(sOut, "*", SearchOption.AllDirectories).Length)
        Assert.Empty(oZip.mlExceptions)
    End Sub

    <Fact>
    Public Sub ZipDirectory_FilterAndSubfolders()
        Dim oZip As New cEVBEVIOZip
        Dim sZip As String = Path.Combine(_sRoot, "txt.zip")
        ' With subfolders on and the *.txt filter, a.txt and sub/c.txt are packed and b.pdf is
        ' skipped; c.txt keeps its relative path.
        Assert.True(oZip.gbZipDirectory(Path.Combine(_sRoot, "in"), sZip, True, "*.txt"))

        Dim sOut As String = Unzip(oZip, sZip, "out")
        Dim aNames = Directory.GetFiles(sOut, "*", SearchOption.AllDirectories)
        Assert.Equal(2, aNames.Length)
        Assert.DoesNotContain(aNames, Function(s) s.EndsWith(".pdf"))
        Assert.Equal("sub", File.ReadAllText(Path.Combine(sOut, "sub", "c.txt")))
    End Sub

    <Fact>
    Public Sub UnzipFile_OverwriteFlagAndErrors()
        Dim oZip As New cEVBEVIOZip
        Dim sZip As String = Path.Combine(_sRoot, "one.zip")
        Assert.True(oZip.gbZipSingleFile(Path.Combine(_sRoot, "in", "a.txt"), sZip))
        Dim sOut As String = Unzip(oZip, sZip, "out")
        File.WriteAllText(Path.Combine(sOut, "a.txt"), "changed")

        ' With overwrite off, the changed a.txt stays as it is, yet the call still reports
        ' success.
        Assert.True(oZip.gbUnzipFile(sZip, sOut, False))
        Assert.Equal("changed", File.ReadAllText(Path.Combine(sOut, "a.txt")))
        Assert.True(oZip.gbUnzipFile(sZip, sOut, True))
        Assert.Equal("Waffenbuch", File.ReadAllText(Path.Combine(sOut, "a.txt")))

        ' Failures return False and are collected in mlExceptions.
        Assert.False(oZip.gbUnzipFile(Path.Combine(_sRoot, "missing.zip"), sOut, True))
        Assert.True(oZip.gbZipSingleFile(Path.Combine(_sRoot, "in", "a.txt"), Path.Combine(_sRoot, "pw.zip"), "geheim"))
        ' Unzipping pw.zip without its password fails; together with the missing archive, this
        ' makes two entries in mlExceptions.
        Assert.False(oZip.gbUnzipFile(Path.Combine(_sRoot, "pw.zip"), Path.Combine(_sRoot, "pw"), True))
        Assert.Equal(2, oZip.mlExceptions.Count)
    End Sub

End Class
