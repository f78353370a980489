namespace ImageKit9Lib
{
	using System;
	using System.Runtime.InteropServices;
	using System.Runtime.CompilerServices;

	/// <summary>
	/// Passed to PrintCreateDC. The members have no explicit values, so they number from zero:
	/// ikPrinterName is 0, ikPrintFileName is 1 and ikDevMode is 2. The COM server receives only
	/// these integers, so reordering the members changes what existing callers send.
	/// </summary>
	[Guid("831DBC62-AA26-42E5-AEBF-62439CBEEB1B")]
	public enum PrintModeConstants
	{
		ikPrinterName,
		ikPrintFileName,
		ikDevMode,
	}

	/// <summary>
	/// Passed to GetArrayNum. The members number 0 to 2 in declaration order, so inserting a member
	/// before ikPrinterResolution shifts its value from 2 to 3.
	/// </summary>
	[Guid("0949032E-2D3D-4950-8214-A2A1D5E8C0B3")]
	public enum PrinterCapabilityConstants
	{
		ikPrinterPaperSize,
		ikPrinterPaperBin,
		ikPrinterResolution,
	}

	/// <summary>
	/// The two members take the implicit values 0 and 1 in declaration order, so their position is
	/// the contract with the COM side.
	/// </summary>
	[Guid("D7D144BD-3417-4350-BB0B-FE07E1E4F903")]
	public enum RemoveNoiseModeConstants
	{
		ikRemoveNoiseGray,
		ikRemoveNoiseRGB,
	}

	/// <summary>
	/// The 28 members number 0 to 27 in declaration order. For example, ikSaveTIFFLZW is 11 and
	/// ikSaveJPEGProgressExif is 27, so new members belong at the end to keep existing values
	/// stable.
	/// </summary>
	[Guid("8705858D-B787-429C-AEDA-755B0CC25C16")]
	public enum SaveFileConstants
	{
		ikSaveBMP,
		ikSaveBMPRLE,
		ikSaveJPEG,
		ikSaveJPEGProgress,
		ikSaveGIF,
		ikSaveTIFFNoncompressed,
		ikSaveTIFFCcittrle,
		ikSaveTIFFGroup3_1D,
		ikSaveTIFFGroup3_2D,
		ikSaveTIFFGroup4,
		ikSaveTIFFPackbits,
		ikSaveTIFFLZW,
		ikSavePNG,
		ikSaveFPXNoncompressed,
		ikSaveFPXSingleColor,
		ikSaveFPXJpeg,
		ikSavePCX,
		ikSaveWMF,
		ikSaveEMF,
		ikSaveDXF,
		ikSaveSVG,
		ikSaveJPEG2000,
		ikSaveJPEG2000Stream,
		ikSaveSXFP21,
		ikSaveSXFSFC,
		ikSaveTIFFJPEG,
		ikSaveJPEGExif,
		ikSaveJPEGProgressExif,
	}

	/// <summary>
	/// Numbering starts at 1 and does not follow SaveFileConstants. For example, ikSaveGIF is 4
	/// there but ikSaveDlgGIF is 3, and all TIFF variants share ikSaveDlgTIFF = 4, so casting a
	/// value from one enum to the other selects a different format.
	/// </summary>
	[Guid("F14F3EFC-DD44-40D0-8B69-34F04B2F1D8B")]
	public enum SaveFileDlgFileTypeConstants
	{
		ikSaveDlgBMP = 1,
		ikSaveDlgJPEG = 2,
		ikSaveDlgGIF = 3,
		ikSaveDlgTIFF = 4,
		ikSaveDlgPNG = 5,
		ikSaveDlgFPX = 6,
		ikSaveDlgPCX = 7,
		ikSaveDlgWMF = 8,
		ikSaveDlgEMF = 9,
		ikSaveDlgDXF = 10,
		ikSaveDlgSVG = 11,
		ikSaveDlgJPEG2000 = 12,
		ikSaveDlgJPEG2000Stream = 13,
		ikSaveDlgSXFP21 = 14,
		ikSaveDlgSXFSFC = 15,
	}

	/// <summary>
	/// ComImport makes this Guid the CLSID, so new PrintDrawClass() asks COM to create the object.
	/// ClassInterfaceType.None generates no class interface, so callers reach these members through
	/// IPrintDraw or PrintDraw. Every method is extern with InternalCall, which means the runtime
	/// forwards each call to the COM object and none has a managed body. Because these methods are
	/// not PreserveSig, a failing HRESULT surfaces as a COMException, separate from a false bool
	/// result.
	/// </summary>
	[Guid("6772146F-6086-4418-9B3D-2FC149AC8B46")]
	[ClassInterface(ClassInterfaceType.None)]
	[ComImport]
	public class PrintDrawClass : IPrintDraw, PrintDraw
	{
		/// <summary>
		/// The DispIds run from 2 to 63 in declaration order. They must match the server's
		/// numbering, or late-bound calls made through this metadata reach the wrong member.
		/// ComAliasName only records the type-library name LONG_PTR; the managed type of hDC and
		/// Handle stays long.
		/// </summary>
		[DispId(2)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern bool ImageOut([In, ComAliasName("ImageKit9Lib.LONG_PTR")] long hDC, [ComAliasName("ImageKit9Lib.LONG_PTR")] long Handle, int Left, int Top, int Right, int Bottom, bool Aspect, bool DXFBlack, OutPutDeviceModeConstants DeviceMode);
		/// <summary>
		/// Unlike ImageOut, this takes a window handle instead of a device context, and a colour
		/// instead of a destination rectangle and device mode.
		/// </summary>
		[DispId(3)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern bool ImageOutToHwnd([In, ComAliasName("ImageKit9Lib.LONG_PTR")] long HWND, [ComAliasName("ImageKit9Lib.LONG_PTR")] long Handle, [ComAliasName("stdole.OLE_COLOR")] uint Color, bool Aspect, bool DXFBlack);
		[DispId(4)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern bool SetPixel([In, ComAliasName("ImageKit9Lib.LONG_PTR")] long DeviceValue, int x, int y, [ComAliasName("stdole.OLE_COLOR")] uint Color, OutPutDeviceModeConstants DeviceMode);
		/// <summary>
		/// The three channels come back through ref short parameters. C# requires Red, Green and
		/// Blue to be assigned before the call, even though the call overwrites them.
		/// </summary>
		[DispId(5)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern bool GetPixel([In, ComAliasName("ImageKit9Lib.LONG_PTR")] long DeviceValue, int x, int y, ref short Red, ref short Green, ref short Blue, OutPutDeviceModeConstants DeviceMode);
		/// <summary>
		/// Unlike the drawing calls, this returns a LONG_PTR handle as long rather than a success
		/// flag.
		/// </summary>
		[DispId(6)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: ComAliasName("ImageKit9Lib.LONG_PTR")]
		public virtual extern long GetImageFromHdc([In, ComAliasName("ImageKit9Lib.LONG_PTR")] long hDC, int Width, int Height, short BitCount);
		/// <summary>
		/// Takes two device-context handles, phDC and dhDC, and passes nothing else.
		/// </summary>
		[DispId(7)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern bool PreviewInit([In, ComAliasName("ImageKit9Lib.LONG_PTR")] long phDC, [ComAliasName("ImageKit9Lib.LONG_PTR")] long dhDC);
		[DispId(8)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern bool Paint([In, ComAliasName("ImageKit9Lib.LONG_PTR")] long DeviceValue, int x, int y, [ComAliasName("stdole.OLE_COLOR")] uint FColor, [ComAliasName("stdole.OLE_COLOR")] uint TColor, PaintModeConstants PaintMode, OutPutDeviceModeConstants DeviceMode);
		[DispId(9)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern bool Line([In, ComAliasName("ImageKit9Lib.LONG_PTR")] long DeviceValue, int Left, int Top, int Right, int Bottom, OutPutDeviceModeConstants DeviceMode);
		[DispId(10)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern bool Rectangle([In, ComAliasName("ImageKit9Lib.LONG_PTR")] long DeviceValue, int Left, int Top, int Right, int Bottom, OutPutDeviceModeConstants DeviceMode);
		[DispId(11)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern bool Ellipse([In, ComAliasName("ImageKit9Lib.LONG_PTR")] long DeviceValue, int Left, int Top, int Right, int Bottom, OutPutDeviceModeConstants DeviceMode);
		/// <summary>
		/// Blittable ints passed by ref go to native code as a pointer. Pass ref xs[0] and ref
		/// ys[0] from arrays holding at least Points elements, so the server can read that many
		/// consecutive coordinates.
		/// </summary>
		[DispId(12)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern bool Polygon([In, ComAliasName("ImageKit9Lib.LONG_PTR")] long DeviceValue, ref int x, ref int y, int Points, OutPutDeviceModeConstants DeviceMode);
		[DispId(13)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern bool Polyline([In, ComAliasName("ImageKit9Lib.LONG_PTR")] long DeviceValue, ref int x, ref int y, int Points, OutPutDeviceModeConstants DeviceMode);
		/// <summary>
		/// The string to draw is not an argument, so it comes from state set on the object
		/// beforehand. The Left/Top/Right/Bottom box, EnableFontScale and Clip shape only the
		/// output.
		/// </summary>
		[DispId(14)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern bool DrawText([In, ComAliasName("ImageKit9Lib.LONG_PTR")] long DeviceValue, int Left, int Top, int Right, int Bottom, bool EnableFontScale, bool Clip, OutPutDeviceModeConstants DeviceMode);
		/// <summary>
		/// Like DrawText, this takes only a position and a device; the text itself is not a
		/// parameter.
		/// </summary>
		[DispId(15)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern bool TextOut([In, ComAliasName("ImageKit9Lib.LONG_PTR")] long DeviceValue, int x, int y, OutPutDeviceModeConstants DeviceMode);
		/// <summary>
		/// Arc, Pie and Chord share one signature: a bounding rectangle followed by two points,
		/// (x1, y1) and (x2, y2).
		/// </summary>
		[DispId(16)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern bool Arc([In, ComAliasName("ImageKit9Lib.LONG_PTR")] long DeviceValue, int Left, int Top, int Right, int Bottom, int x1, int y1, int x2, int y2, OutPutDeviceModeConstants DeviceMode);
		[DispId(17)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern bool Pie([In, ComAliasName("ImageKit9Lib.LONG_PTR")] long DeviceValue, int Left, int Top, int Right, int Bottom, int x1, int y1, int x2, int y2, OutPutDeviceModeConstants DeviceMode);
		[DispId(18)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern bool Chord([In, ComAliasName("ImageKit9Lib.LONG_PTR")] long DeviceValue, int Left, int Top, int Right, int Bottom, int x1, int y1, int x2, int y2, OutPutDeviceModeConstants DeviceMode);
		/// <summary>
		/// The extra x and y pair comes after the rectangle, so the argument order differs from
		/// Arc's point pair.
		/// </summary>
		[DispId(19)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern bool RoundRect([In, ComAliasName("ImageKit9Lib.LONG_PTR")] long DeviceValue, int Left, int Top, int Right, int Bottom, int x, int y, OutPutDeviceModeConstants DeviceMode);
		[DispId(20)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern bool FillRect([In, ComAliasName("ImageKit9Lib.LONG_PTR")] long DeviceValue, int Left, int Top, int Right, int Bottom, OutPutDeviceModeConstants DeviceMode);
		/// <summary>
		/// Uses DeviceUnitModeConstants rather than OutPutDeviceModeConstants, and returns the
		/// measured size through the ref Width and Height parameters.
		/// </summary>
		[DispId(21)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern bool GetTextExtent([In, ComAliasName("ImageKit9Lib.LONG_PTR")] long hDC, ref int Width, ref int Height, DeviceUnitModeConstants UnitMode);
		/// <summary>
		/// This method and the print-job methods below take no arguments. Any printer, DC or
		/// document they act on is held in the COM object's own state, not passed in.
		/// </summary>
		[DispId(22)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern bool SavePrinterInfo();
		[DispId(23)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern bool PrintStartDoc();
		[DispId(24)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern bool PrintStartPage();
		[DispId(25)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern bool PrintEndPage();
		[DispId(26)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern bool PrintEndDoc();
		/// <summary>
		/// Like the other job methods, this reports its outcome only through its bool result or an
		/// exception.
		/// </summary>
		[DispId(27)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern bool PrintAbortDoc();
		/// <summary>
		/// All six geometry values come back through ref int parameters in the unit selected by
		/// UnitMode.
		/// </summary>
		[DispId(28)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern bool GetPaperSize([In, ComAliasName("ImageKit9Lib.LONG_PTR")] long hDC, ref int Left, ref int Top, ref int Right, ref int Bottom, ref int Width, ref int Height, DeviceUnitModeConstants UnitMode);
		[DispId(29)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern bool PrintDialog();
		/// <summary>
		/// Mode is one of the three PrintModeConstants values 0 to 2, marked In, so it is passed
		/// one way only.
		/// </summary>
		[DispId(30)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern bool PrintCreateDC([In] PrintModeConstants Mode);
		[DispId(31)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern bool PrintDeleteDC();
		[DispId(32)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern bool GetDevModeHandle();
		[DispId(33)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern bool ReleaseDevModeHandle();
		/// <summary>
		/// Returns an int rather than a bool, and can write DefaultPrinterNo back through its ref
		/// short parameter.
		/// </summary>
		[DispId(34)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern int EnumPrinters(ref short DefaultPrinterNo);
		[DispId(35)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern bool GetPrinterPort();
		[DispId(36)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern bool GetDevModeInfo();
		[DispId(37)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern bool SetDevModeInfo();
		[DispId(38)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void ClearProperty();
		/// <summary>
		/// The string is marshalled as a BSTR in both directions, so the server can replace
		/// PortNames with a new string.
		/// </summary>
		[DispId(39)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern int EnumPorts([MarshalAs(UnmanagedType.BStr)] ref string PortNames);
		/// <summary>
		/// Uses the same pointer convention as Polygon: pass the first elements of two arrays
		/// holding at least Points coordinates each.
		/// </summary>
		[DispId(40)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern bool PolyBezier([In, ComAliasName("ImageKit9Lib.LONG_PTR")] long DeviceValue, ref int x, ref int y, int Points, OutPutDeviceModeConstants DeviceMode);
		[DispId(41)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern bool FrameRect([In, ComAliasName("ImageKit9Lib.LONG_PTR")] long DeviceValue, int Left, int Top, int Right, int Bottom, OutPutDeviceModeConstants DeviceMode);
		/// <summary>
		/// Unlike FrameRect, this takes a plain hDC and DeviceUnitModeConstants instead of a device
		/// value and OutPutDeviceModeConstants.
		/// </summary>
		[DispId(42)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern bool DrawFocusRect([In, ComAliasName("ImageKit9Lib.LONG_PTR")] long hDC, int Left, int Top, int Right, int Bottom, DeviceUnitModeConstants UnitMode);
		/// <summary>
		/// One BSTR carries PaperNames, while PaperNumbers, Width and Height are single ref values.
		/// The int result is separate from these outputs.
		/// </summary>
		[DispId(43)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern int EnumPaperSizes([MarshalAs(UnmanagedType.BStr)] ref string PaperNames, ref short PaperNumbers, ref int Width, ref int Height);
		[DispId(44)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern int EnumPaperBins([MarshalAs(UnmanagedType.BStr)] ref string BinNames, ref short BinNumbers);
		[DispId(45)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern int EnumResolutions(ref int XResolutions, ref int YResolutions);
		/// <summary>
		/// The only shown member that takes PrinterCapabilityConstants, so CapNo is 0, 1 or 2.
		/// </summary>
		[DispId(46)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern int GetArrayNum([In] PrinterCapabilityConstants CapNo);
		[DispId(47)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern bool GetDefaultPrinter();
		[DispId(48)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern bool SetDefaultPrinter();
		/// <summary>
		/// ImageHandle is a LONG_PTR passed as long. BrushType, Style and TextRenderingHint are
		/// shorts the server interprets, and FormatFlags is StringFormatFlagsConstants.
		/// </summary>
		[DispId(49)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern bool DrawString([In, ComAliasName("ImageKit9Lib.LONG_PTR")] long DeviceValue, int Left, int Top, int Right, int Bottom, short BrushType, short Style, [ComAliasName("ImageKit9Lib.LONG_PTR")] long ImageHandle, short TextRenderingHint, StringFormatFlagsConstants FormatFlags, OutPutDeviceModeConstants DeviceMode);
		/// <summary>
		/// AreaWidth and AreaHeight go in. The measured size returns as floats, and the count of
		/// characters fitted and lines filled returns as ints, all through ref parameters.
		/// </summary>
		[DispId(50)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern bool MeasureString([In, ComAliasName("ImageKit9Lib.LONG_PTR")] long hDC, int AreaWidth, int AreaHeight, ref float Width, ref float Height, ref int charactersFitted, ref int linesFilled, StringFormatFlagsConstants FormatFlags, DeviceUnitModeConstants UnitMode);
		[DispId(51)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern bool SaveDevModeHandle();
		/// <summary>
		/// This method and the Variant members after it mirror earlier methods, but
		/// UnmanagedType.Struct marshals each object as a VARIANT. A null object goes out as an
		/// empty VARIANT, and the ref lets the server replace what comes back.
		/// </summary>
		[DispId(52)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern bool GetPixelVariant([In, ComAliasName("ImageKit9Lib.LONG_PTR")] long DeviceValue, int x, int y, [MarshalAs(UnmanagedType.Struct)] ref object Red, [MarshalAs(UnmanagedType.Struct)] ref object Green, [MarshalAs(UnmanagedType.Struct)] ref object Blue, OutPutDeviceModeConstants DeviceMode);
		/// <summary>
		/// No point count is passed here, unlike Polygon, so the number of points has to come from
		/// what the x and y VARIANTs hold.
		/// </summary>
		[DispId(53)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern bool PolygonVariant([In, ComAliasName("ImageKit9Lib.LONG_PTR")] long DeviceValue, [MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct)] ref object y, OutPutDeviceModeConstants DeviceMode);
		[DispId(54)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern bool PolylineVariant([In, ComAliasName("ImageKit9Lib.LONG_PTR")] long DeviceValue, [MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct)] ref object y, OutPutDeviceModeConstants DeviceMode);
		[DispId(55)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern bool PolyBezierVariant([In, ComAliasName("ImageKit9Lib.LONG_PTR")] long DeviceValue, [MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct)] ref object y, OutPutDeviceModeConstants DeviceMode);
		[DispId(56)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern bool GetTextExtentVariant([In, ComAliasName("ImageKit9Lib.LONG_PTR")] long hDC, [MarshalAs(UnmanagedType.Struct)] ref object Width, [MarshalAs(UnmanagedType.Struct)] ref object Height, DeviceUnitModeConstants UnitMode);
		/// <summary>
		/// All six outputs come back as VARIANTs; read them as objects and convert them after the
		/// call.
		/// </summary>
		[DispId(57)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern bool GetPaperSizeVariant([In, ComAliasName("ImageKit9Lib.LONG_PTR")] long hDC, [MarshalAs(UnmanagedType.Struct)] ref object Left, [MarshalAs(UnmanagedType.Struct)] ref object Top, [MarshalAs(UnmanagedType.Struct)] ref object Right, [MarshalAs(UnmanagedType.Struct)] ref object Bottom, [MarshalAs(UnmanagedType.Struct)] ref object Width, [MarshalAs(UnmanagedType.Struct)] ref object Height, DeviceUnitModeConstants UnitMode);
		/// <summary>
		/// Mirrors EnumPrinters, with DefaultPrinterNo carried in a VARIANT instead of a ref short.
		/// </summary>
		[DispId(58)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern int EnumPrintersVariant([MarshalAs(UnmanagedType.Struct)] ref object DefaultPrinterNo);
		[DispId(59)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern int EnumPaperSizesVariant([MarshalAs(UnmanagedType.Struct)] ref object PaperNames, [MarshalAs(UnmanagedType.Struct)] ref object PaperNumbers, [MarshalAs(UnmanagedType.Struct)] ref object Width, [MarshalAs(UnmanagedType.Struct)] ref object Height);
		[DispId(60)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern int EnumPaperBinsVariant([MarshalAs(UnmanagedType.Struct)] ref object BinNames, [MarshalAs(UnmanagedType.Struct)] ref object BinNumbers);
		[DispId(61)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern int EnumResolutionsVariant([MarshalAs(UnmanagedType.Struct)] ref object XResolutions, [MarshalAs(UnmanagedType.Struct)] ref object YResolutions);
		[DispId(62)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern int EnumPortsVariant([MarshalAs(UnmanagedType.Struct)] ref object PortNames);
		/// <summary>
		/// Mirrors MeasureString: AreaWidth, AreaHeight, FormatFlags and UnitMode stay typed, and
		/// only the four results travel as VARIANTs.
		/// </summary>
		[DispId(63)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern bool MeasureStringVariant([In, ComAliasName("ImageKit9Lib.LONG_PTR")] long hDC, int AreaWidth, int AreaHeight, [MarshalAs(UnmanagedType.Struct)] ref object Width, [MarshalAs(UnmanagedType.Struct)] ref object Height, [MarshalAs(UnmanagedType.Struct)] ref object charactersFitted, [MarshalAs(UnmanagedType.Struct)] ref object linesFilled, StringFormatFlagsConstants FormatFlags, DeviceUnitModeConstants UnitMode);
	}
}
