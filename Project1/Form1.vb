' Appends an image page to an existing TIFF file, with both file names taken from the command
' line, and then ends the process without showing the form. Form1_Load reads the target path first
' and the source path second. It loads the source into AxImageKit1 and reads the target's file
' type through AxImageKit2. getSaveTyp maps that type to a save mode, and AxImageKit2 saves
' AxImageKit1's image into the target with TIFF append turned on. The exit code reports the
' result.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic

Partial Friend Class Form1

	''' <summary>
	''' The new instance becomes the shared default instance only in two cases: when the DefInstance
	''' getter is building it, or when Form1 is the type that declares the program's entry point.
	''' </summary>
	Public Sub New()
		MyBase.New()
		If m_vb6FormDefInstance Is Nothing Then
			If m_InitializingDefInstance Then
				m_vb6FormDefInstance = Me
			Else
				' If the entry point can't be read, the error is swallowed and the default
				' instance stays unset.
				Try 
					'For the start-up form, the first instance created is the default instance.
					If Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
						m_vb6FormDefInstance = Me
					End If
				Catch
				End Try
			End If
		End If
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub

#Region "アップグレード サポートで使用された変数"
    ''' <summary>
    ''' Shared between the constructor and DefInstance. The flag is true only while the getter runs
    ''' New, so that the constructor stores itself as the default.
    ''' </summary>
    Private Shared m_vb6FormDefInstance As Form1
    Private Shared m_InitializingDefInstance As Boolean
    Public Shared Property DefInstance() As Form1
        Get
            ' A disposed default instance is replaced with a new one rather than returned.
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New Form1()
                m_InitializingDefInstance = False
            End If
            Return m_vb6FormDefInstance
        End Get
        Set(ByVal Value As Form1)
            m_vb6FormDefInstance = Value
        End Set
    End Property
#End Region 
    ''' <summary>
    ''' Target TIFF that receives the new page (first argument).
    ''' </summary>
    Private orgFile As String
    ''' <summary>
    ''' Source image whose loaded page is appended (second argument).
    ''' </summary>
    Private apndFile As String
    Private pagenum As Short
    Private maxpagenum As Short

    ''' <summary>
    ''' Unlisted types fall back to no compression, the same as an uncompressed TIFF.
    ''' </summary>
    Private Function getSaveTyp(filetyp As Integer) As Integer
        If filetyp = ImageKit9Lib.FileTypeConstants.ikFileTypeTIFFNoncompressed Then
            getSaveTyp = ImageKit9Lib.SaveFileConstants.ikSaveTIFFNoncompressed
        ElseIf filetyp = ImageKit9Lib.FileTypeConstants.ikFileTypeTIFFGroup3_1D Then
            getSaveTyp = ImageKit9Lib.SaveFileConstants.ikSaveTIFFGroup3_1D
        ElseIf filetyp = ImageKit9Lib.FileTypeConstants.ikFileTypeTIFFGroup3_2D Then
            getSaveTyp = ImageKit9Lib.SaveFileConstants.ikSaveTIFFGroup3_2D
        ElseIf filetyp = ImageKit9Lib.FileTypeConstants.ikFileTypeTIFFGroup4 Then
            getSaveTyp = ImageKit9Lib.SaveFileConstants.ikSaveTIFFGroup4
        Else
            getSaveTyp = ImageKit9Lib.SaveFileConstants.ikSaveTIFFNoncompressed
        End If
    End Function
	
	Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		Dim iret As Integer
        Dim i As Integer
        Dim delimstr As String = " "
        Dim instr As String

        ' VB.Command gives the arguments without the program's own name.
        instr = VB.Command

        ' Splitting on single spaces breaks a quoted path into several elements, and the branches
        ' below rejoin them. For example, "C:\a b.tif" x.tif splits into "C:\a, b.tif" and x.tif.
        ' The loop rebuilds "C:\a b.tif", strips the quotes and leaves i at 2.
        Dim split As String() = instr.Split(delimstr.ToCharArray)

        '描画先ファイル名設定
        If split(0).StartsWith("""") And split(0).EndsWith("""") Then '"で始まり、"で終わっている

            orgFile = split(0).Substring(1, split(0).Length - 2)
            i = 1

        ElseIf split(0).StartsWith("""") And Not split(0).EndsWith("""") Then  '"で始まり、"で終わっていない

            orgFile = ""
            i = 0
            Do
                orgFile = orgFile & split(i) & delimstr
                i = i + 1
            Loop Until split(i).EndsWith("""")
            orgFile = orgFile & split(i)

            orgFile = orgFile.Substring(1, orgFile.Length - 2)

            i = i + 1

        Else

            orgFile = split(0)
            i = 1

        End If

        ' An empty or single-argument command line ends here with code 0, before any file is
        ' touched.
        If i >= split.Length Then System.Environment.Exit(0)

        '書込みファイル名設定
        If split(i).StartsWith("""") And split(i).EndsWith("""") Then '"で始まり、"で終わっている

            apndFile = split(i).Substring(1, split(i).Length - 2)

        ElseIf split(i).StartsWith("""") And Not split(i).EndsWith("""") Then '"で始まり、"で終わっていない

            apndFile = ""
            ' Starts from the current i, so the rejoining begins at the source path's first
            ' element. Elements after the source path are ignored.
            Do
                apndFile = apndFile & split(i) & delimstr
                i = i + 1
            Loop Until split(i).EndsWith("""")
            apndFile = apndFile & split(i)

            apndFile = apndFile.Substring(1, apndFile.Length - 2)

        Else

            apndFile = split(i)

        End If

        'コントロールのプロパティ初期設定
        AxImageKit1.File.FileName = apndFile
        AxImageKit1.LayerNo = -1
        AxImageKit1.File.LoadPage = 0
        iret = AxImageKit1.File.LoadFile(ImageKit9Lib.LoadFileConstants.ikLoad)
        If iret = 0 Then System.Environment.Exit(0)

        AxImageKit2.File.FileName = orgFile
        AxImageKit2.File.TiffAppend = True
        ' The return value is not checked; only FileType, read next, is used.
        iret = AxImageKit2.File.GetImageFileType()

        Dim typ As System.Int32
        typ = AxImageKit2.File.FileType


        ' getSaveTyp keeps the target's own compression for the added page.
        iret = AxImageKit2.File.SaveFile(getSaveTyp(typ), AxImageKit1.ImageHandle)

        ' Exits from Load, so the form is never shown; the exit code is 1 once the page is appended,
        ' 0 when it can't be loaded or saved.
        If iret = 0 Then System.Environment.Exit(0)
        System.Environment.Exit(1)
    End Sub

End Class
