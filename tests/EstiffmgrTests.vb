' ESTIFFMGR.exe MODE infile [outfile] as another program starts it, driven by clicks on its buttons.
Public Class EstiffmgrTests
    Implements IDisposable

    Private ReadOnly dir As String = TempDir()
    ' Quoted paths that hold spaces are rejoined by the program.
    Private ReadOnly infile As String = IO.Path.Combine(dir, "in  put.tif")
    Private ReadOnly outfile As String = IO.Path.Combine(dir, "out put.tif")

    Public Sub New()
        WriteTiff(infile, Compression.CCITTFAX4, 100, 50, 120, 60, 140, 70)
        WriteTiff(outfile, Compression.PACKBITS, 80, 40)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        IO.Directory.Delete(dir, True)
    End Sub

    Private Function Run(args As String(), ParamArray clicks As String()) As Integer
        Dim program = Start(ExePath("ESTIFFMGR"), dir, args)
        For Each button In clicks
            Click(button)
        Next
        Return ExitCode(program)
    End Function

    <Theory>
    <InlineData("in.tif")>
    <InlineData("in  put.tif")>
    Public Sub QuietModeRewritesInfileAsGroup4(name As String)
        Dim file = IO.Path.Combine(dir, name)
        WriteTiff(file, Compression.LZW, 100, 50)
        Dim before = ReadPages(file)(0)

        Run({"0", file})

        Assert.Equal({New Page With {.Width = 100, .Height = 50, .Compression = Compression.CCITTFAX4, .Pixels = before.Pixels}}, ReadPages(file))
    End Sub

    <Fact>
    Public Sub QuietModeEndsAtOnceWhenAotoffIsSet()
        Dim settings = IO.Path.Combine(dir, ".mono/registry/CurrentUser/software/vb and vba program settings/sybelixapps/settings")
        IO.Directory.CreateDirectory(settings)
        IO.File.WriteAllText(IO.Path.Combine(settings, "values.xml"), "<values><value name=""AOTOFF"" type=""int"">1</value></values>")
        WriteTiff(infile, Compression.LZW, 100, 50)
        Dim before = ReadPages(infile)

        Assert.Equal(0, Run({"0", infile}))

        Assert.Equal(before, ReadPages(infile))
    End Sub

    <Fact>
    Public Sub PagePickerSavesTheShownPage()
        Dim pages = ReadPages(infile)

        Assert.Equal(1, Run({"1", infile, outfile}, "＞", "開く"))

        Assert.Equal({pages(1)}, ReadPages(outfile))
    End Sub

    <Fact>
    Public Sub PagePickerSavesThePageTypedInItsBox()
        Dim pages = ReadPages(infile)
        Dim program = Start(ExePath("ESTIFFMGR"), dir, "1", infile, outfile)

        ' The page box, named by its first text; a letter typed after the number is passed over.
        Click("1")
        Press("End", "BackSpace", "3", "a")
        Click("開く")

        Assert.Equal(1, ExitCode(program))
        Assert.Equal({pages(2)}, ReadPages(outfile))
    End Sub

    ' The pages of infile after the edit, by their index before it, and N for outfile's image.
    <Theory>
    <InlineData("＞ 上書き", "0N2")>
    <InlineData("挿入", "N012")>
    <InlineData("＞ 追加", "01N2")>
    <InlineData("＞ ＞ 追加", "012N")>
    Public Sub EditorPlacesTheImageAtTheShownPage(clicks As String, expected As String)
        Dim pages = ReadPages(infile)
        Dim image = ReadPages(outfile)(0)

        Assert.Equal(1, Run({"2", infile, outfile}, clicks.Split(" "c)))

        Assert.Equal(expected.Select(Function(c) If(c = "N"c, image, pages(AscW(c) - AscW("0"c)))), ReadPages(infile))
    End Sub

    ' A BMP can't be written as a page of the rebuilt TIFF, at index 0 or after it: the editor
    ' gives its message and ends with infile as it was.
    <Theory>
    <InlineData("上書き OK")>
    <InlineData("＞ 上書き OK")>
    Public Sub EditorKeepsInfileWhenTheImageCanNotBeWritten(clicks As String)
        Dim pages = ReadPages(infile)
        Dim image = IO.Path.Combine(dir, "out put.bmp")
        WriteBmp(image, ReadPages(outfile)(0))

        Assert.Equal(0, Run({"2", infile, image}, clicks.Split(" "c)))

        Assert.Equal(pages, ReadPages(infile))
    End Sub

    <Theory>
    <InlineData("1")>
    <InlineData("2")>
    Public Sub CancelEndsWithNothingWritten(mode As String)
        Dim pages = ReadPages(infile), image = ReadPages(outfile)

        Assert.Equal(0, Run({mode, infile, outfile}, "キャンセル"))

        Assert.Equal(pages, ReadPages(infile))
        Assert.Equal(image, ReadPages(outfile))
    End Sub

    <Fact>
    Public Sub FileOfUnknownTypeGivesItsMessageAndEnds()
        IO.File.WriteAllText(infile, "no image")
        Dim image = ReadPages(outfile)

        Assert.Equal(0, Run({"1", infile, outfile}, "OK"))

        Assert.Equal(image, ReadPages(outfile))
    End Sub
End Class
