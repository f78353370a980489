' Shows a raster image in an ImageKit control and, depending on a mode digit at the start of the
' command line, re-saves the input silently, saves a chosen page to a second file, or splices an
' image into a multipage TIFF. fmMain_Load parses the command line into infile and outfile, loads
' the first page and shows the buttons for the mode. The page buttons and the Page text box share
' pagenum and maxpagenum, and Page_TextChanged is the only path that reloads a page, through
' chgPage. makeMultipageTiff splits the input into temporary single-page files with
' sepMultipageTiff, rebuilds it with outfile's image in place and replaces infile. The mode 1 and
' 2 buttons report through the process exit code: 1 after a completed save, and 0 on cancel or a
' failed rebuild step.
Imports ImageKit9Lib

Public Class fmMain
    ''' <summary>
    ''' Path of the image being shown; in mode 2 it is the multipage TIFF that is rewritten in
    ''' place.
    ''' </summary>
    Dim infile As String
    ''' <summary>
    ''' Second command-line path: the save target for B_OPEN, and in mode 2 the source of the image
    ''' spliced into infile.
    ''' </summary>
    Dim outfile As String
    ''' <summary>
    ''' One-based current page; ImageKit's LoadPage is zero-based, so loads use pagenum - 1.
    ''' </summary>
    Dim pagenum As Short
    ''' <summary>
    ''' Page count of infile, read once at startup and never refreshed; bounds navigation and every
    ''' split and rebuild loop.
    ''' </summary>
    Dim maxpagenum As Short
    ''' <summary>
    ''' Working copy in the temp folder. makeMultipageTiff sets it before calling sepMultipageTiff,
    ''' which reads from it.
    ''' </summary>
    Dim tmpfilename As String
    ''' <summary>
    ''' Stays False until a raster image is displayed, so SizeChanged does not redraw an empty
    ''' control.
    ''' </summary>
    Dim ImageKitEnable As Boolean = False

    Private Sub Command1_Click(eventSender As Object, eventArgs As EventArgs) Handles Command1.Click
        ' A False result from the dialog is treated as a cancel, and nothing is loaded.
        If ImageKit1.File.OpenFileDialog = False Then Exit Sub

        ImageKit1.File.LoadFile()
        If ImageKit1.ImageKind <> ImageKindConstants.ikRasterImage Then
            MsgBox("ラスタイメージを読み込んでください")
            Exit Sub
        End If

        ImageKit1.Display()

        ImageKitEnable = True

    End Sub

    ''' <summary>
    ''' The save type comes from the current file type, so a TIFF keeps its compression and any
    ''' other type is saved as Group 4.
    ''' </summary>
    Private Sub Command2_Click(eventSender As Object, eventArgs As EventArgs) Handles Command2.Click
        Dim savetyp As Integer

        ' Refreshes File.FileType, which getSaveTyp reads on the next line.
        ImageKit1.File.GetImageFileType()
        savetyp = getSaveTyp(ImageKit1.File.FileType)
        If ImageKit1.File.SaveFileDialog = False Then Exit Sub

        ImageKit1.File.SaveFile(savetyp)

    End Sub

    ''' <summary>
    ''' The command line is expected as "&lt;mode&gt; &lt;input&gt; [&lt;output&gt;]". It is split
    ''' on single spaces, and a quoted path that contains spaces is joined back together.
    ''' </summary>
    Private Sub fmMain_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim rtn As Integer
        Dim sp As String = " "
        Dim cmd As String = Command()
        Dim args = cmd.Split(sp.ToCharArray())
        Dim argc As Integer
        Dim savetyp As Integer

        infile = ""
        ' Mode 0 reloads the input and saves it over itself with its own TIFF compression, then
        ' ends the process without showing the form. A registry value AOTOFF of 1 ends the process
        ' before any of this.
        If args(0).StartsWith("0") Then
            Dim aotoff As String = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\VB and VBA Program Settings\SybelixApps\Settings", "AOTOFF", 0)
            If aotoff <> Nothing And aotoff = 1 Then End
            ' A token that both starts and ends with a quote is one quoted path. One that only
            ' starts with a quote is joined with the tokens after it until one ends with a quote.
            ' Anything else is used as it stands.
            If args(1).StartsWith("""") And args(1).EndsWith("""") Then
                infile = args(1).Substring(1, args(1).Length - 2)
            ElseIf args(1).StartsWith("""") And args(1).EndsWith("""") = False Then
                infile = ""
                argc = 1
                Do
                    infile = infile & args(argc) & sp
                    argc += 1
                Loop Until (args(argc).EndsWith(""""))
                infile = infile & args(argc)
                infile = infile.Substring(1, infile.Length - 2)
            Else
                infile = args(1)
            End If
            ImageKit1.File.FileName = infile
            rtn = ImageKit1.File.LoadFile()
            If ImageKit1.ImageKind <> ImageKindConstants.ikRasterImage Then End

            rtn = ImageKit1.File.GetImageFileType
            savetyp = getSaveTyp(ImageKit1.File.FileType)
            rtn = ImageKit1.File.SaveFile(savetyp)
            End
        End If
        ' Example: `2 "C:\My Docs\a.tif" b.tif` splits into 2, "C:\My, Docs\a.tif" and b.tif. The
        ' loop rejoins the middle two with a space, Substring strips the quotes, and argc ends at
        ' 3, pointing at b.tif.
        If args(1).StartsWith("""") And args(1).EndsWith("""") Then
            infile = args(1).Substring(1, args(1).Length - 2)
            argc = 2
        ElseIf args(1).StartsWith("""") And args(1).EndsWith("""") = False Then
            infile = ""
            argc = 1
            Do
                infile = infile & args(argc) & sp
                argc += 1
            Loop Until (args(argc).EndsWith(""""))
            infile = infile & args(argc)
            infile = infile.Substring(1, infile.Length - 2)
            argc += 1
        Else
            infile = args(1)
            argc = 2
        End If

        ' The output path is parsed the same way, starting at the token after the input. In the
        ' split case the loop's first pass takes the opening quoted token itself.
        If args(argc).StartsWith("""") And args(argc).EndsWith("""") Then
            outfile = args(argc).Substring(1, args(argc).Length - 2)
        ElseIf args(argc).StartsWith("""") And args(argc).EndsWith("""") = False Then
            outfile = ""
            Do
                outfile = outfile & args(argc) & sp
                argc += 1
            Loop Until (args(argc).EndsWith(""""))
            outfile = outfile & args(argc)
            outfile = outfile.Substring(1, outfile.Length - 2)
        Else
            outfile = args(argc)
        End If
        ImageKit1.File.FileName = infile
        ImageKit1.LayerNo = -1
        pagenum = 1
        ' LoadPage is zero-based, so page 1 is index 0. LayerNo -1 is set before each LoadFile
        ' here and in chgPage.
        ImageKit1.File.LoadPage = pagenum - 1
        rtn = ImageKit1.File.LoadFile
        rtn = ImageKit1.File.GetImageFileType()
        ' Read after GetImageFileType. It is shown in PAGES and becomes the upper bound for
        ' navigation.
        maxpagenum = ImageKit1.File.FileMaxPage

        PAGES.Text = maxpagenum

        ' A FileType of 0 is treated as an unsupported image, and the process ends with exit code
        ' 0.
        If ImageKit1.File.FileType = 0 Then
            MsgBox("未対応のラスタイメージです。", MsgBoxStyle.Critical)
            System.Environment.Exit(0)
            End
        End If

        If ImageKit1.ImageKind <> ImageKindConstants.ikRasterImage Then
            MsgBox("ラスタイメージを読み込んでください", MsgBoxStyle.Critical)
            System.Environment.Exit(0)
            End
        End If
        ' Scale mode fits the page to the control. fmMain_SizeChanged repeats the same Display
        ' call.
        ImageKit1.StretchMode = StretchModeConstants.ikRefineImage
        ImageKit1.Display(DispModeConstants.ikScale)
        ImageKitEnable = True
        ' Mode 1 shows only open and close, and mode 2 only overwrite, insert, add and cancel. Any
        ' other digit leaves the designer's visibility.
        If args(0).StartsWith("1") Then
            B_OPEN.Visible = True
            B_CLOSE.Visible = True
            B_OVERWRITE.Visible = False
            B_INSERT.Visible = False
            B_ADD.Visible = False
            B_CANCEL.Visible = False
        End If
        If args(0).StartsWith("2") Then
            B_OPEN.Visible = False
            B_CLOSE.Visible = False

            B_OVERWRITE.Visible = True
            B_INSERT.Visible = True
            B_ADD.Visible = True
            B_CANCEL.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Reloads infile at pagenum. FileName is set again because B_OPEN may have pointed it at
    ''' outfile. The control is hidden during the load and shown again before Display.
    ''' </summary>
    Private Sub chgPage()
        ImageKit1.File.FileName = infile
        ImageKit1.File.LoadPage = pagenum - 1
        ImageKit1.ImageHandle = 0
        ImageKit1.LayerNo = -1
        ImageKit1.Visible = False
        ImageKit1.File.LoadFile()
        ImageKit1.Visible = True
        ImageKit1.Display(DispModeConstants.ikScale)

    End Sub

    ''' <summary>
    ''' The buttons only change Page.Text, and the TextChanged handler does the reload. Str puts a
    ''' leading space before positive numbers, e.g. Str(3) is " 3", which Val ignores.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If pagenum > 1 Then
            pagenum -= 1
            Page.Text = Str(pagenum)
        End If

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If pagenum < maxpagenum Then
            pagenum += 1
            Page.Text = Str(pagenum)
        End If
    End Sub

    ''' <summary>
    ''' Non-numeric text gives Val 0, and values outside 1..maxpagenum are ignored, so the previous
    ''' page stays. Val("2.5") is assigned to the Short pagenum as 2.
    ''' </summary>
    Private Sub Page_TextChanged(sender As Object, e As EventArgs) Handles Page.TextChanged
        If Val(Page.Text) > 0 And Val(Page.Text) <= maxpagenum Then
            pagenum = Val(Page.Text)
            chgPage()
        End If
    End Sub

    ''' <summary>
    ''' Each listed TIFF file type maps to the save type of the same compression, its value minus 3.
    ''' Any other type falls back to Group 4.
    ''' </summary>
    Private Function getSaveTyp(ByVal filetyp As Integer) As Integer
        Dim savetyp As Integer

        Select Case (filetyp)
            Case FileTypeConstants.ikFileTypeTIFFNoncompressed
                savetyp = SaveFileConstants.ikSaveTIFFNoncompressed
            Case FileTypeConstants.ikFileTypeTIFFGroup3_1D
                savetyp = SaveFileConstants.ikSaveTIFFGroup3_1D
            Case FileTypeConstants.ikFileTypeTIFFGroup3_2D
                savetyp = SaveFileConstants.ikSaveTIFFGroup3_2D
            Case FileTypeConstants.ikFileTypeTIFFGroup4
                savetyp = SaveFileConstants.ikSaveTIFFGroup4
            Case Else
                savetyp = SaveFileConstants.ikSaveTIFFGroup4
        End Select

        Return savetyp
    End Function
    ''' <summary>
    ''' Saves the page on display to outfile with that page's own compression. If SaveFile returns
    ''' 0, the page number is reported and the form stays open so another page can be chosen.
    ''' </summary>
    Private Sub B_OPEN_Click(sender As Object, e As EventArgs) Handles B_OPEN.Click
        Dim rtn As Integer
        Dim savetyp As Integer

        rtn = ImageKit1.File.GetImageFileType
        savetyp = getSaveTyp(ImageKit1.File.FileType)

        ' FileName now points at outfile; chgPage sets it back to infile before any later load.
        ImageKit1.File.FileName = outfile
        rtn = ImageKit1.File.SaveFile(savetyp)
        If (rtn = 0) Then
            MsgBox(Page.Text + "ページのデータは非サポートデータです。", MsgBoxStyle.Critical)
            Exit Sub
        End If
        System.Environment.Exit(1)
        End
    End Sub

    ''' <summary>
    ''' Leaving without saving ends the process with exit code 0.
    ''' </summary>
    Private Sub B_CLOSE_Click(sender As Object, e As EventArgs) Handles B_CLOSE.Click
        System.Environment.Exit(0)
        Me.Close()

    End Sub

    ''' <summary>
    ''' The overwrite and insert buttons target the zero-based index pagenum - 1, and add passes
    ''' pagenum. Example: on page 3 of 5, overwrite replaces index 2, insert goes before index 2,
    ''' and add goes before index 3. On page 5, add passes 5, which equals maxpagenum and takes the
    ''' append shortcut.
    ''' </summary>
    Private Sub B_OVERWRITE_Click(sender As Object, e As EventArgs) Handles B_OVERWRITE.Click
        makeMultipageTiff(pagenum - 1, 1)
    End Sub

    Private Sub B_INSERT_Click(sender As Object, e As EventArgs) Handles B_INSERT.Click
        makeMultipageTiff(pagenum - 1, 0)
    End Sub

    Private Sub B_ADD_Click(sender As Object, e As EventArgs) Handles B_ADD.Click
        makeMultipageTiff(pagenum, 0)
    End Sub

    Private Sub B_CANCEL_Click(sender As Object, e As EventArgs) Handles B_CANCEL.Click
        System.Environment.Exit(0)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Writes each page of tmpfilename to its own file named filebasename &amp; "$$$" &amp; Str(i)
    ''' &amp; ".tmp". Returns 0 when all pages are written, or the one-based number of the first
    ''' page that failed.
    ''' </summary>
    Private Function sepMultipageTiff(ByVal filebasename As String, ByVal savetyp As Integer) As Integer
        Dim loadtyp As Integer
        Dim i As Integer
        Dim rtn As Integer
        Dim outfile As String

        ImageKit1.Visible = False
        For i = 0 To maxpagenum - 1
            ImageKit1.File.FileName = tmpfilename
            ImageKit1.File.LoadPage = i
            ImageKit1.File.GetImageFileType()
            loadtyp = ImageKit1.File.FileType
            ' Each page keeps its own compression, so the savetyp argument is replaced on every
            ' pass.
            savetyp = loadtyp - 3
            ImageKit1.LayerNo = -1
            ImageKit1.File.LoadFile()
            ' Str(2) gives " 2", so the name ends "$$$ 2.tmp". makeMultipageTiff builds names with
            ' the same expression, so the two must stay in step.
            outfile = filebasename & "$$$" & Str(i) & ".tmp"
            ImageKit1.File.FileName = outfile
            rtn = ImageKit1.File.SaveFile(savetyp)
            ' Page i was not written, so only files 0..i-1 are deleted before returning i + 1.
            If rtn = 0 Then
                Dim ii As Integer
                For ii = 0 To i - 1
                    outfile = filebasename & "$$$" & Str(ii) & ".tmp"
                    Kill(outfile)
                Next
                ImageKit1.Visible = True
                sepMultipageTiff = i + 1
                Exit Function
            End If
        Next
        ImageKit1.Visible = True
        sepMultipageTiff = 0
    End Function

    ''' <summary>
    ''' Rebuilds the multipage TIFF infile with the image in outfile placed at zero-based index
    ''' page. overwritemode 1 replaces that page and 0 inserts before it. Ends the process with exit
    ''' code 1 when done, or 0 when a page cannot be split out or written.
    ''' </summary>
    Private Sub makeMultipageTiff(ByVal page As Integer, ByVal overwritemode As Integer)
        Dim filebasename As String
        Dim savetyp As Integer
        Dim loadtyp As Integer
        Dim blkfilename As String
        Dim i As Integer
        Dim rtn As Integer
        Dim startpage As Integer

        ' This savetyp is only passed to sepMultipageTiff, which works out its own per page.
        rtn = ImageKit1.File.GetImageFileType
        loadtyp = ImageKit1.File.FileType
        savetyp = getSaveTyp(loadtyp)

        Me.Cursor = Cursors.WaitCursor


        ' Inserting at index maxpagenum appends outfile's image directly to infile with
        ' TiffAppend, with no temp copy, and ends the process.
        If (page = maxpagenum) And (overwritemode = 0) Then
            ImageKit1.File.FileName = outfile
            ImageKit1.File.LoadPage = 0
            ImageKit1.File.GetImageFileType()
            loadtyp = ImageKit1.File.FileType
            ' Reuses the outfile image's own TIFF compression through the same minus-3 relation as
            ' getSaveTyp, without its Group 4 fallback.
            savetyp = loadtyp - 3
            ImageKit1.ImageHandle = 0
            ImageKit1.LayerNo = -1
            ImageKit1.Visible = False
            rtn = ImageKit1.File.LoadFile()
            ImageKit1.Visible = True

            ImageKit1.File.FileName = infile
            ImageKit1.File.TiffAppend = True
            rtn = ImageKit1.File.SaveFile(savetyp)
            If (rtn = 0) Then System.Environment.Exit(0)
            System.Environment.Exit(1)
        End If

        '各ページＢＩＴのコピー

        filebasename = IO.Path.GetTempPath + IO.Path.GetFileNameWithoutExtension(infile)
        ' Example: infile D:\scan\doc.tif gives the working copy %TEMP%\doc.tmp and page files
        ' %TEMP%\doc$$$ 0.tmp, %TEMP%\doc$$$ 1.tmp, and so on.
        tmpfilename = filebasename + ".tmp"
        ' Overwrites any leftover copy. It is deleted after splitting, and the same name is then
        ' reused for the rebuilt file.
        IO.File.Copy(infile, filebasename + ".tmp", True)
        rtn = sepMultipageTiff(filebasename, savetyp)
        Kill(tmpfilename)
        ' rtn is the failing page number. The process ends with code 0 and infile untouched.
        If rtn > 0 Then
            Me.Cursor = Cursors.Default
            MsgBox(rtn & "ページのデータが非サポートデータです。" & vbCrLf & "本ファイルに保存することは出来ません。", MsgBoxStyle.Critical)
            System.Environment.Exit(0)
        End If

        ImageKit1.Visible = False
        ' For index 0, outfile's image starts a new tmpfilename, since TiffAppend is not yet set
        ' on this path, and every original page is appended after it.
        If (page = 0) Then
            ImageKit1.File.FileName = outfile
            ImageKit1.File.LoadPage = 0
            ImageKit1.File.GetImageFileType()
            loadtyp = ImageKit1.File.FileType
            savetyp = loadtyp - 3
            ImageKit1.LayerNo = -1
            ImageKit1.File.LoadFile()

            ImageKit1.File.FileName = tmpfilename
            rtn = ImageKit1.File.SaveFile(savetyp)
            If (rtn = 0) Then
                MsgBox("Error 1")
                System.Environment.Exit(0)
            End If
            ' Overwrite drops the original first page by deleting its file and starting the copy
            ' at index 1.
            If (overwritemode <> 0) Then
                startpage = 1
                blkfilename = filebasename & "$$$" & Str(page) & ".tmp"
                Kill(blkfilename)
            Else
                startpage = 0
            End If
            For i = startpage To maxpagenum - 1
                blkfilename = filebasename & "$$$" & Str(i) & ".tmp"
                ImageKit1.File.FileName = blkfilename
                ImageKit1.File.LoadPage = 0
                ImageKit1.File.GetImageFileType()
                loadtyp = ImageKit1.File.FileType
                savetyp = loadtyp - 3
                ImageKit1.LayerNo = -1
                ImageKit1.ImageHandle = 0
                ImageKit1.File.LoadFile()

                ImageKit1.File.FileName = tmpfilename
                ImageKit1.File.TiffAppend = True
                rtn = ImageKit1.File.SaveFile(savetyp)

                If (rtn = 0) Then
                    MsgBox("Error 2")
                    System.Environment.Exit(0)
                End If
                Kill(blkfilename)
            Next
        Else
            ' The original first page file is renamed to become the start of the rebuilt file.
            ' Pages 1..page-1 are appended, then the new image, then the rest. Example with 5
            ' pages and page 2: overwrite gives 0,1,new,3,4, and insert gives 0,1,new,2,3,4.
            i = 0
            Rename(filebasename & "$$$" & Str(i) & ".tmp", tmpfilename)
            ' Empty when page is 1.
            For i = 1 To page - 1
                blkfilename = filebasename & "$$$" & Str(i) & ".tmp"
                ImageKit1.File.FileName = blkfilename
                ImageKit1.File.LoadPage = 0
                ImageKit1.File.GetImageFileType()
                loadtyp = ImageKit1.File.FileType
                savetyp = loadtyp - 3
                ImageKit1.LayerNo = -1
                ImageKit1.File.LoadFile()

                ImageKit1.File.FileName = tmpfilename
                ImageKit1.File.TiffAppend = True
                rtn = ImageKit1.File.SaveFile(savetyp)

                If (rtn = 0) Then
                    MsgBox("Error 3")
                    System.Environment.Exit(0)
                End If
                Kill(blkfilename)
            Next

            ImageKit1.File.FileName = outfile
            ImageKit1.File.LoadPage = 0
            ImageKit1.File.GetImageFileType()
            loadtyp = ImageKit1.File.FileType
            savetyp = loadtyp - 3
            ImageKit1.LayerNo = -1
            ImageKit1.File.LoadFile()

            ImageKit1.File.FileName = tmpfilename
            ImageKit1.File.TiffAppend = True
            rtn = ImageKit1.File.SaveFile(savetyp)

            If (rtn = 0) Then
                MsgBox("Error 4")
                System.Environment.Exit(0)
            End If
            ' Overwrite skips the original page at this index and deletes its file. Insert keeps
            ' it after the new image.
            If (overwritemode <> 0) Then

                startpage = page + 1
                blkfilename = filebasename & "$$$" & Str(page) & ".tmp"
                Kill(blkfilename)
            Else
                startpage = page
            End If
            For i = startpage To maxpagenum - 1
                blkfilename = filebasename & "$$$" & Str(i) & ".tmp"
                ImageKit1.File.FileName = blkfilename
                ImageKit1.File.LoadPage = 0
                ImageKit1.File.GetImageFileType()
                loadtyp = ImageKit1.File.FileType
                savetyp = loadtyp - 3

                ImageKit1.LayerNo = -1
                ImageKit1.File.LoadFile()

                ImageKit1.File.FileName = tmpfilename
                ImageKit1.File.TiffAppend = True
                rtn = ImageKit1.File.SaveFile(savetyp)
                If (rtn = 0) Then
                    MsgBox("Error 5")
                    System.Environment.Exit(0)
                End If
                Kill(blkfilename)
            Next
        End If
        ' The rebuilt file replaces the original input under its name, and the process ends with
        ' code 1.
        Kill(infile)
        IO.File.Move(tmpfilename, infile)
        Me.Cursor = Cursors.Default
        System.Environment.Exit(1)
    End Sub

    Private Sub fmMain_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged
        ' Rescales to the new window size only after a raster image has been shown.
        If ImageKitEnable Then
            ImageKit1.Display(DispModeConstants.ikScale)
        End If

    End Sub
End Class
