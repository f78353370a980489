Public Class Project1Tests
    ' Project1.exe orgFile apndFile appends page 1 of apndFile to orgFile as a Group 4 page, since
    ' orgFile is Group 4; the second case takes the rejoining of quoted paths that hold spaces, the
    ' third a 1-bit image that isn't a TIFF.
    <Theory>
    <InlineData("org.tif", "apnd.tif")>
    <InlineData("a  b/o r g.tif", "c d/ap nd.tif")>
    <InlineData("org.tif", "apnd.bmp")>
    Public Sub AppendsFirstPageOfImageAsLastPage(orgName As String, apndName As String)
        Dim dir = TempDir()
        Dim orgFile = IO.Path.Combine(dir, orgName), apndFile = IO.Path.Combine(dir, apndName)
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(orgFile))
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(apndFile))
        WriteTiff(orgFile, Compression.CCITTFAX4, 100, 50, 120, 60)
        WriteTiff(apndFile, Compression.NONE, 80, 40, 90, 45)
        Dim before = ReadPages(orgFile)
        Dim added = ReadPages(apndFile)(0)
        If apndName.EndsWith(".bmp") Then WriteBmp(apndFile, added)

        Assert.Equal(1, ExitCode(Start(ExePath("Project1"), dir, orgFile, apndFile)))

        Dim after = ReadPages(orgFile)
        Assert.Equal(3, after.Count)
        Assert.Equal(before, after.Take(2))
        Assert.Equal(New Page With {.Width = 80, .Height = 40, .Compression = Compression.CCITTFAX4, .Pixels = added.Pixels}, after(2))
        IO.Directory.Delete(dir, True)
    End Sub

    <Fact>
    Public Sub EndsWithZeroAndOrgFileAsItWasWhenApndFileIsMissing()
        Dim dir = TempDir()
        Dim orgFile = IO.Path.Combine(dir, "org.tif")
        WriteTiff(orgFile, Compression.CCITTFAX4, 100, 50)
        Dim before = ReadPages(orgFile)

        Assert.Equal(0, ExitCode(Start(ExePath("Project1"), dir, orgFile, IO.Path.Combine(dir, "apnd.tif"))))

        Assert.Equal(before, ReadPages(orgFile))
        IO.Directory.Delete(dir, True)
    End Sub
End Class
