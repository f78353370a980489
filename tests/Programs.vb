' Starts the built programs under Mono as a user does, and writes and reads the TIFF files that
' they work on.
Imports System.Diagnostics

' The programs share one X display, so only one runs at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Module Programs
    ' A page as the tests tell pages apart: its size, its compression and its pixels.
    Public Structure Page
        Public Width As Integer
        Public Height As Integer
        Public Compression As Compression
        Public Pixels As String
    End Structure

    ' bin/<configuration>/net48/<name>.exe of a program, built beside the tests.
    Public Function ExePath(name As String) As String
        Dim configuration = New IO.DirectoryInfo(AppContext.BaseDirectory).Parent.Name
        Return IO.Path.GetFullPath(IO.Path.Combine(AppContext.BaseDirectory, "..", "..", "..", "..",
                                             name, "bin", configuration, "net48", name & ".exe"))
    End Function

    ' Starts a program under Mono with a HOME of its own, where Mono keeps its registry.
    Public Function Start(exe As String, home As String, ParamArray args As String()) As Process
        Dim info = New ProcessStartInfo("mono") With {.UseShellExecute = False}
        info.ArgumentList.Add(exe)
        For Each arg In args
            info.ArgumentList.Add(arg)
        Next
        info.Environment("HOME") = home
        Return Process.Start(info)
    End Function

    ' Clicks the visible X window named text: under Mono each control is a window named by its text.
    Public Sub Click(text As String)
        Dim deadline = DateTime.Now.AddSeconds(30)
        Do
            For Each id In Xdotool("search", "--onlyvisible", "--name", ".").Split(ControlChars.Lf, StringSplitOptions.RemoveEmptyEntries)
                If Xdotool("getwindowname", id).TrimEnd() = text Then
                    Xdotool("mousemove", "--window", id, "5", "5", "click", "1")
                    Return
                End If
            Next
            Assert.True(DateTime.Now < deadline, "no window " & text)
            Threading.Thread.Sleep(300)
        Loop
    End Sub

    ' Presses keys, by their X names, in the window that has the focus.
    Public Sub Press(ParamArray keys As String())
        Xdotool({"key", "--delay", "200"}.Concat(keys).ToArray())
    End Sub

    Private Function Xdotool(ParamArray args As String()) As String
        Dim info = New ProcessStartInfo("xdotool") With {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True}
        For Each arg In args
            info.ArgumentList.Add(arg)
        Next
        Using tool = Process.Start(info)
            Dim output = tool.StandardOutput.ReadToEnd()
            tool.WaitForExit()
            Return output
        End Using
    End Function

    Public Function ExitCode(program As Process) As Integer
        If Not program.WaitForExit(60000) Then
            program.Kill()
            Assert.Fail("the program did not end")
        End If
        Return program.ExitCode
    End Function

    Public Function TempDir() As String
        Dim dir = IO.Path.Combine(IO.Path.GetTempPath(), "tifftests-" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(dir)
        Return dir
    End Function

    ' A 1-bit TIFF with one page for each width x height, each with a diagonal line drawn, and with
    ' no resolution, as many programs write them.
    Public Sub WriteTiff(file As String, compression As Compression, ParamArray sizes As Integer())
        Using tif = Tiff.Open(file, "w")
            For i = 0 To sizes.Length - 1 Step 2
                Dim w = sizes(i), h = sizes(i + 1)
                tif.SetField(TiffTag.IMAGEWIDTH, w)
                tif.SetField(TiffTag.IMAGELENGTH, h)
                tif.SetField(TiffTag.BITSPERSAMPLE, 1)
                tif.SetField(TiffTag.SAMPLESPERPIXEL, 1)
                tif.SetField(TiffTag.COMPRESSION, compression)
                tif.SetField(TiffTag.PHOTOMETRIC, Photometric.MINISWHITE)
                tif.SetField(TiffTag.ROWSPERSTRIP, h)
                For y = 0 To h - 1
                    Dim row((w + 7) \ 8 - 1) As Byte
                    row((y Mod w) \ 8) = CByte(&H80 >> (y Mod 8))
                    tif.WriteScanline(row, y)
                Next
                tif.WriteDirectory()
            Next
        End Using
    End Sub

    ' A 1-bit page of WriteTiff's as a BMP with no resolution, index 1 black as in the TIFF.
    Public Sub WriteBmp(file As String, page As Page)
        Dim pixels = Convert.FromBase64String(page.Pixels)
        Dim rowBytes = pixels.Length \ page.Height, stride = ((rowBytes + 3) \ 4) * 4
        Using bmp = New IO.BinaryWriter(IO.File.Create(file))
            bmp.Write(New Byte() {&H42, &H4D})
            bmp.Write(62 + stride * page.Height) : bmp.Write(0) : bmp.Write(62)
            bmp.Write(40) : bmp.Write(page.Width) : bmp.Write(page.Height) : bmp.Write(1S) : bmp.Write(1S)
            bmp.Write(0) : bmp.Write(stride * page.Height) : bmp.Write(0) : bmp.Write(0) : bmp.Write(2) : bmp.Write(0)
            bmp.Write(&HFFFFFF) : bmp.Write(0)
            For y = page.Height - 1 To 0 Step -1
                bmp.Write(pixels, y * rowBytes, rowBytes)
                bmp.Write(New Byte(stride - 1) {}, 0, stride - rowBytes)
            Next
        End Using
    End Sub

    Public Function ReadPages(file As String) As List(Of Page)
        Dim pages As New List(Of Page)
        Using tif = Tiff.Open(file, "r")
            Do
                Dim pixels As New IO.MemoryStream
                Dim row(tif.ScanlineSize() - 1) As Byte
                Dim h = tif.GetField(TiffTag.IMAGELENGTH)(0).ToInt()
                For y = 0 To h - 1
                    tif.ReadScanline(row, y)
                    pixels.Write(row, 0, row.Length)
                Next
                pages.Add(New Page With {
                    .Width = tif.GetField(TiffTag.IMAGEWIDTH)(0).ToInt(), .Height = h,
                    .Compression = CType(tif.GetField(TiffTag.COMPRESSION)(0).ToInt(), Compression),
                    .Pixels = Convert.ToBase64String(pixels.ToArray())})
            Loop While tif.ReadDirectory()
        End Using
        Return pages
    End Function
End Module
