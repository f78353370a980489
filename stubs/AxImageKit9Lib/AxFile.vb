' Stand-in for the control's File object: loads a page of FileName into its control, tells the
' file's type and writes TIFF pages. Part of the AxImageKit stand-in (see AxImageKit.vb).
Imports System.Runtime.InteropServices

Public Class AxFile
    Private ReadOnly owner As AxImageKit

    Friend Sub New(owner As AxImageKit)
        Me.owner = owner
    End Sub

    Public Property FileName As String = ""
    ' Zero-based page of a multipage TIFF.
    Public Property LoadPage As Integer
    Public Property TiffAppend As Boolean
    Public Property FileType As FileTypeConstants
    Public Property FileMaxPage As Integer

    Public Function OpenFileDialog() As Boolean
        Return AskFileName(New Windows.Forms.OpenFileDialog())
    End Function

    Public Function SaveFileDialog() As Boolean
        Return AskFileName(New Windows.Forms.SaveFileDialog())
    End Function

    Private Function AskFileName(dialog As FileDialog) As Boolean
        Using dialog
            If dialog.ShowDialog() <> DialogResult.OK Then Return False
            FileName = dialog.FileName
        End Using
        Return True
    End Function

    ' Reads FileName's header; a TIFF is typed by the compression of page LoadPage.
    Public Function GetImageFileType() As Boolean
        FileType = 0
        FileMaxPage = 0
        If Not IO.File.Exists(FileName) Then Return False
        Dim head = ReadHead()
        If IsTiff(head) Then
            Using tif = Tiff.Open(FileName, "r")
                If tif Is Nothing Then Return False
                FileMaxPage = tif.NumberOfDirectories()
                If Not tif.SetDirectory(CShort(LoadPage)) Then Return False
                Select Case CType(tif.GetField(TiffTag.COMPRESSION)(0).ToInt(), Compression)
                    Case Compression.NONE : FileType = FileTypeConstants.ikFileTypeTIFFNoncompressed
                    Case Compression.CCITTRLE : FileType = FileTypeConstants.ikFileTypeTIFFCcittrle
                    Case Compression.CCITTFAX3
                        Dim opts = tif.GetField(TiffTag.T4OPTIONS)
                        FileType = If(opts IsNot Nothing AndAlso (opts(0).ToInt() And Group3Opt.ENCODING2D) <> 0,
                            FileTypeConstants.ikFileTypeTIFFGroup3_2D, FileTypeConstants.ikFileTypeTIFFGroup3_1D)
                    Case Compression.CCITTFAX4 : FileType = FileTypeConstants.ikFileTypeTIFFGroup4
                    Case Compression.PACKBITS : FileType = FileTypeConstants.ikFileTypeTIFFPackbits
                    Case Compression.LZW : FileType = FileTypeConstants.ikFileTypeTIFFLZW
                    Case Compression.JPEG, Compression.OJPEG : FileType = FileTypeConstants.ikFileTypeTIFFJPEG
                End Select
            End Using
        Else
            FileType = OtherFileType(head)
            If FileType <> 0 Then FileMaxPage = 1
        End If
        Return FileType <> 0
    End Function

    ' Loads page LoadPage of FileName into the control: 1-bit stays 1-bit, the rest becomes colour.
    Public Function LoadFile(Optional Val As LoadFileConstants = LoadFileConstants.ikLoad) As Boolean
        owner.Hold(Nothing)
        owner.ImageKind = ImageKindConstants.ikErrorImage
        If Not IO.File.Exists(FileName) Then Return False
        Dim head = ReadHead()
        Dim bmp As Bitmap = Nothing
        If IsTiff(head) Then
            bmp = ReadTiffPage()
        Else
            Select Case OtherFileType(head)
                Case FileTypeConstants.ikFileTypeWMF
                    owner.ImageKind = ImageKindConstants.ikVectorWMF
                Case FileTypeConstants.ikFileTypeEMF
                    owner.ImageKind = ImageKindConstants.ikVectorEMF
                Case Is <> 0
                    Using src = New Bitmap(New IO.MemoryStream(IO.File.ReadAllBytes(FileName)))
                        Dim colours = src.Palette.Entries
                        If colours.Length = 2 Then
                            ' A 1-bit image, which GDI+ may have widened (a GIF to 8 bits), pixel by pixel.
                            bmp = OneBitBitmap(src.Width, src.Height, colours(0), colours(1),
                                Sub(row, y)
                                    Array.Clear(row, 0, row.Length)
                                    For x = 0 To src.Width - 1
                                        If src.GetPixel(x, y).ToArgb() <> colours(0).ToArgb() Then row(x \ 8) = row(x \ 8) Or CByte(&H80 >> (x Mod 8))
                                    Next
                                End Sub)
                        Else
                            bmp = src.Clone(New Rectangle(Point.Empty, src.Size), PixelFormat.Format24bppRgb)
                        End If
                        If src.HorizontalResolution > 0 AndAlso src.VerticalResolution > 0 Then bmp.SetResolution(src.HorizontalResolution, src.VerticalResolution)
                    End Using
            End Select
        End If
        If bmp Is Nothing Then Return False
        owner.Hold(bmp)
        owner.ImageKind = ImageKindConstants.ikRasterImage
        Return True
    End Function

    ' Writes the image with that handle (0: the control's own) as a TIFF of save type 5 to 11: a new
    ' last page of FileName where TiffAppend is set and the file exists, else a new one-page file.
    Public Function SaveFile(Val As SaveFileConstants, Optional ImageHandle As Long = 0) As Boolean
        Dim bmp As Bitmap = Nothing
        AxImageKit.Images.TryGetValue(If(ImageHandle = 0, owner.ImageHandle, ImageHandle), bmp)
        If bmp Is Nothing OrElse Val < SaveFileConstants.ikSaveTIFFNoncompressed OrElse Val > SaveFileConstants.ikSaveTIFFLZW Then Return False
        Dim oneBit = bmp.PixelFormat = PixelFormat.Format1bppIndexed
        If Not oneBit AndAlso Val >= SaveFileConstants.ikSaveTIFFCcittrle AndAlso Val <= SaveFileConstants.ikSaveTIFFGroup4 Then Return False
        Dim compressions = {Compression.NONE, Compression.CCITTRLE, Compression.CCITTFAX3, Compression.CCITTFAX3,
                            Compression.CCITTFAX4, Compression.PACKBITS, Compression.LZW}
        Using tif = Tiff.Open(FileName, If(TiffAppend AndAlso IO.File.Exists(FileName), "a", "w"))
            If tif Is Nothing Then Return False
            tif.SetField(TiffTag.IMAGEWIDTH, bmp.Width)
            tif.SetField(TiffTag.IMAGELENGTH, bmp.Height)
            tif.SetField(TiffTag.COMPRESSION, compressions(Val - SaveFileConstants.ikSaveTIFFNoncompressed))
            If Val = SaveFileConstants.ikSaveTIFFGroup3_2D Then tif.SetField(TiffTag.T4OPTIONS, Group3Opt.ENCODING2D)
            tif.SetField(TiffTag.PLANARCONFIG, PlanarConfig.CONTIG)
            tif.SetField(TiffTag.ROWSPERSTRIP, bmp.Height)
            ' Under Mono an image made with no resolution has one of 0, which a TIFF can't hold.
            If bmp.HorizontalResolution > 0 AndAlso bmp.VerticalResolution > 0 Then
                tif.SetField(TiffTag.XRESOLUTION, bmp.HorizontalResolution)
                tif.SetField(TiffTag.YRESOLUTION, bmp.VerticalResolution)
                tif.SetField(TiffTag.RESOLUTIONUNIT, ResUnit.INCH)
            End If
            If oneBit Then
                tif.SetField(TiffTag.BITSPERSAMPLE, 1)
                tif.SetField(TiffTag.SAMPLESPERPIXEL, 1)
                Dim pal = bmp.Palette.Entries
                tif.SetField(TiffTag.PHOTOMETRIC, If(pal(0).GetBrightness() > pal(1).GetBrightness(), Photometric.MINISWHITE, Photometric.MINISBLACK))
            Else
                tif.SetField(TiffTag.BITSPERSAMPLE, 8)
                tif.SetField(TiffTag.SAMPLESPERPIXEL, 3)
                tif.SetField(TiffTag.PHOTOMETRIC, Photometric.RGB)
            End If
            Dim data = bmp.LockBits(New Rectangle(Point.Empty, bmp.Size), ImageLockMode.ReadOnly,
                                    If(oneBit, PixelFormat.Format1bppIndexed, PixelFormat.Format24bppRgb))
            Dim row(data.Stride - 1) As Byte
            For y = 0 To bmp.Height - 1
                Marshal.Copy(data.Scan0 + y * data.Stride, row, 0, row.Length)
                If Not oneBit Then
                    For x = 0 To bmp.Width - 1
                        Dim b = row(3 * x)
                        row(3 * x) = row(3 * x + 2)
                        row(3 * x + 2) = b
                    Next
                End If
                tif.WriteScanline(row, y)
            Next
            bmp.UnlockBits(data)
            Return tif.WriteDirectory()
        End Using
    End Function

    ' Page LoadPage of FileName as a Bitmap: 1-bit with the page's own palette, else 24-bit colour.
    Private Function ReadTiffPage() As Bitmap
        Using tif = Tiff.Open(FileName, "r")
            If tif Is Nothing OrElse Not tif.SetDirectory(CShort(LoadPage)) Then Return Nothing
            Dim w = tif.GetField(TiffTag.IMAGEWIDTH)(0).ToInt()
            Dim h = tif.GetField(TiffTag.IMAGELENGTH)(0).ToInt()
            Dim bits = tif.GetFieldDefaulted(TiffTag.BITSPERSAMPLE)(0).ToInt()
            Dim samples = tif.GetFieldDefaulted(TiffTag.SAMPLESPERPIXEL)(0).ToInt()
            Dim bmp As Bitmap
            If bits = 1 AndAlso samples = 1 Then
                Dim photo = tif.GetField(TiffTag.PHOTOMETRIC)
                Dim minIsWhite = photo IsNot Nothing AndAlso photo(0).ToInt() = Photometric.MINISWHITE
                bmp = OneBitBitmap(w, h, If(minIsWhite, Color.White, Color.Black), If(minIsWhite, Color.Black, Color.White),
                                   Sub(row, y) tif.ReadScanline(row, y))
            Else
                Dim raster(w * h - 1) As Integer
                If Not tif.ReadRGBAImageOriented(w, h, raster, BitMiracle.LibTiff.Classic.Orientation.TOPLEFT) Then Return Nothing
                For i = 0 To raster.Length - 1
                    ' ABGR from LibTiff to the ARGB of a Bitmap.
                    raster(i) = (raster(i) And &HFF00FF00) Or ((raster(i) And &HFF) << 16) Or ((raster(i) >> 16) And &HFF)
                Next
                Using argb = New Bitmap(w, h, PixelFormat.Format32bppArgb)
                    Dim data = argb.LockBits(New Rectangle(0, 0, w, h), ImageLockMode.WriteOnly, PixelFormat.Format32bppArgb)
                    Marshal.Copy(raster, 0, data.Scan0, raster.Length)
                    argb.UnlockBits(data)
                    bmp = argb.Clone(New Rectangle(0, 0, w, h), PixelFormat.Format24bppRgb)
                End Using
            End If
            Dim xres = tif.GetField(TiffTag.XRESOLUTION)
            Dim yres = tif.GetField(TiffTag.YRESOLUTION)
            If xres IsNot Nothing AndAlso yres IsNot Nothing Then bmp.SetResolution(xres(0).ToFloat(), yres(0).ToFloat())
            Return bmp
        End Using
    End Function

    ' A 1-bit bitmap of index 0 and 1 in those colours, each row's bits filled by fillRow(row, y).
    Private Shared Function OneBitBitmap(w As Integer, h As Integer, colour0 As Color, colour1 As Color,
                                         fillRow As Action(Of Byte(), Integer)) As Bitmap
        Dim bmp = New Bitmap(w, h, PixelFormat.Format1bppIndexed)
        Dim pal = bmp.Palette
        pal.Entries(0) = colour0
        pal.Entries(1) = colour1
        bmp.Palette = pal
        Dim data = bmp.LockBits(New Rectangle(0, 0, w, h), ImageLockMode.WriteOnly, PixelFormat.Format1bppIndexed)
        Dim row(data.Stride - 1) As Byte
        For y = 0 To h - 1
            fillRow(row, y)
            Marshal.Copy(row, 0, data.Scan0 + y * data.Stride, row.Length)
        Next
        bmp.UnlockBits(data)
        Return bmp
    End Function

    ' The first 44 bytes of FileName, zeros past its end: enough for each signature below.
    Private Function ReadHead() As Byte()
        Dim head(43) As Byte
        Using stream = IO.File.OpenRead(FileName)
            stream.Read(head, 0, head.Length)
        End Using
        Return head
    End Function

    Private Shared Function IsTiff(head As Byte()) As Boolean
        Return (head(0) = &H49 AndAlso head(1) = &H49 AndAlso head(2) = 42 AndAlso head(3) = 0) OrElse
               (head(0) = &H4D AndAlso head(1) = &H4D AndAlso head(2) = 0 AndAlso head(3) = 42)
    End Function

    ' The file type of a file that isn't a TIFF, by its signature; 0 where it is none of these.
    Private Shared Function OtherFileType(head As Byte()) As FileTypeConstants
        Dim sig = System.Text.Encoding.ASCII.GetString(head, 0, 44)
        If sig.StartsWith("BM") Then Return FileTypeConstants.ikFileTypeBMP
        If head(0) = &HFF AndAlso head(1) = &HD8 Then Return FileTypeConstants.ikFileTypeJPEG
        If sig.StartsWith("GIF87a") Then Return FileTypeConstants.ikFileTypeGIF87
        If sig.StartsWith("GIF89a") Then Return FileTypeConstants.ikFileTypeGIF89
        If head(0) = &H89 AndAlso sig.Substring(1, 3) = "PNG" Then Return FileTypeConstants.ikFileTypePNG
        If (head(0) = &HD7 AndAlso head(1) = &HCD AndAlso head(2) = &HC6 AndAlso head(3) = &H9A) OrElse
           ((head(0) = 1 OrElse head(0) = 2) AndAlso head(1) = 0 AndAlso head(2) = 9 AndAlso head(3) = 0) Then Return FileTypeConstants.ikFileTypeWMF
        If BitConverter.ToInt32(head, 0) = 1 AndAlso sig.Substring(40, 4) = " EMF" Then Return FileTypeConstants.ikFileTypeEMF
        Return 0
    End Function
End Class
