/*
 * Declares the managed view of an unmanaged COM drawing and printing interface, so .NET code can
 * call into that component through a runtime-generated wrapper instead of an implementation in
 * this assembly. Callers pass device context, window or image handles plus integer coordinates to
 * the drawing members, query printer data through the Enum and Get members, and drive printing
 * through parameterless members that act on state held by the COM object. Twelve members have a
 * Variant twin that takes each returned value as a VARIANT instead of a typed reference.
 */
namespace ImageKit9Lib
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using stdole;

    /// <summary>
    /// ComImport with this Guid binds the interface to the COM interface of the same IID. The Guid,
    /// member order and signatures must match the unmanaged definition, because reordering members
    /// or changing a parameter type shifts vtable slots or marshaling and breaks calls with no
    /// compile error.
    /// </summary>
    [TypeLibType((short) 0x10c0)]
    [Guid("13B58DEC-853C-4778-A341-864207650936")]
    [ComImport]
    public interface IPrintDraw
    {
        /// <summary>
        /// Each DispId is the identifier used when the member is called through IDispatch.
        /// InternalCall leaves the body to the runtime's COM call path. No PreserveSig is set, so a
        /// failing HRESULT surfaces as an exception and the bool is the return value, making false
        /// and an exception separate outcomes. Handles travel as 64-bit longs.
        /// </summary>
        [DispId(2)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        bool ImageOut([In] long hDC, [In] long Handle, int Left, int Top, int Right, int Bottom, bool Aspect, bool DXFBlack, OutPutDeviceModeConstants DeviceMode);
        /// <summary>
        /// Unlike ImageOut, this takes a window handle and a single packed color instead of a
        /// target rectangle and device mode, so the caller supplies no placement coordinates.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(3)]
        bool ImageOutToHwnd([In] long HWND, [In] long Handle, [In] uint Color, bool Aspect, bool DXFBlack);
        [DispId(4)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        bool SetPixel([In] long DeviceValue, int x, int y, [In] uint Color, OutPutDeviceModeConstants DeviceMode);
        /// <summary>
        /// Red, Green and Blue are written back through the ref shorts. C# requires them to be
        /// initialized before the call, but only their values after the call carry the pixel
        /// result.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(5)]
        bool GetPixel([In] long DeviceValue, int x, int y, ref short Red, ref short Green, ref short Blue, OutPutDeviceModeConstants DeviceMode);
        /// <summary>
        /// The only drawing member here that returns a long instead of a bool, so its result is a
        /// value to keep rather than a success flag.
        /// </summary>
        [DispId(6)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        long GetImageFromHdc([In] long hDC, int Width, int Height, short BitCount);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(7)]
        bool PreviewInit([In] long phDC, [In] long dhDC);
        /// <summary>
        /// Takes two separate packed colors plus a PaintMode, unlike the shape members, which take
        /// no color at all.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(8)]
        bool Paint([In] long DeviceValue, int x, int y, [In] uint FColor, [In] uint TColor, PaintModeConstants PaintMode, OutPutDeviceModeConstants DeviceMode);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(9)]
        bool Line([In] long DeviceValue, int Left, int Top, int Right, int Bottom, OutPutDeviceModeConstants DeviceMode);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(10)]
        bool Rectangle([In] long DeviceValue, int Left, int Top, int Right, int Bottom, OutPutDeviceModeConstants DeviceMode);
        [DispId(11)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        bool Ellipse([In] long DeviceValue, int Left, int Top, int Right, int Bottom, OutPutDeviceModeConstants DeviceMode);
        /// <summary>
        /// x and y are single int references and Points is a separate count. The Variant forms
        /// further down drop the count and carry the coordinates inside VARIANTs instead.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(12)]
        bool Polygon([In] long DeviceValue, ref int x, ref int y, int Points, OutPutDeviceModeConstants DeviceMode);
        [DispId(13)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        bool Polyline([In] long DeviceValue, ref int x, ref int y, int Points, OutPutDeviceModeConstants DeviceMode);
        [DispId(14)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        bool DrawText([In] long DeviceValue, int Left, int Top, int Right, int Bottom, bool EnableFontScale, bool Clip, OutPutDeviceModeConstants DeviceMode);
        [DispId(15)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        bool TextOut([In] long DeviceValue, int x, int y, OutPutDeviceModeConstants DeviceMode);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x10)]
        bool Arc([In] long DeviceValue, int Left, int Top, int Right, int Bottom, int x1, int y1, int x2, int y2, OutPutDeviceModeConstants DeviceMode);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x11)]
        bool Pie([In] long DeviceValue, int Left, int Top, int Right, int Bottom, int x1, int y1, int x2, int y2, OutPutDeviceModeConstants DeviceMode);
        [DispId(0x12)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        bool Chord([In] long DeviceValue, int Left, int Top, int Right, int Bottom, int x1, int y1, int x2, int y2, OutPutDeviceModeConstants DeviceMode);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x13)]
        bool RoundRect([In] long DeviceValue, int Left, int Top, int Right, int Bottom, int x, int y, OutPutDeviceModeConstants DeviceMode);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(20)]
        bool FillRect([In] long DeviceValue, int Left, int Top, int Right, int Bottom, OutPutDeviceModeConstants DeviceMode);
        /// <summary>
        /// Width and Height are written back in the units chosen by UnitMode. No text is passed
        /// here, nor to DrawText, TextOut, DrawString or MeasureString, so the text they use comes
        /// from state outside the call's arguments.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x15)]
        bool GetTextExtent([In] long hDC, ref int Width, ref int Height, DeviceUnitModeConstants UnitMode);
        /// <summary>
        /// This and the print document and page members take no arguments and return only a success
        /// flag. Every setting they rely on must already be held by the COM object when they are
        /// called.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x16)]
        bool SavePrinterInfo();
        [DispId(0x17)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        bool PrintStartDoc();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x18)]
        bool PrintStartPage();
        [DispId(0x19)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        bool PrintEndPage();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x1a)]
        bool PrintEndDoc();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x1b)]
        bool PrintAbortDoc();
        [DispId(0x1c)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        bool GetPaperSize([In] long hDC, ref int Left, ref int Top, ref int Right, ref int Bottom, ref int Width, ref int Height, DeviceUnitModeConstants UnitMode);
        [DispId(0x1d)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        bool PrintDialog();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(30)]
        bool PrintCreateDC([In] PrintModeConstants Mode);
        [DispId(0x1f)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        bool PrintDeleteDC();
        [DispId(0x20)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        bool GetDevModeHandle();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x21)]
        bool ReleaseDevModeHandle();
        /// <summary>
        /// Returns an int and writes a short back through DefaultPrinterNo. EnumPrintersVariant
        /// returns the same pair with the short carried as a VARIANT.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x22)]
        int EnumPrinters(ref short DefaultPrinterNo);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x23)]
        bool GetPrinterPort();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x24)]
        bool GetDevModeInfo();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x25)]
        bool SetDevModeInfo();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x26)]
        void ClearProperty();
        /// <summary>
        /// With a BStr ref string, the marshaler converts the managed string to a BSTR for the call
        /// and builds a new managed string from the BSTR that comes back. The caller's variable may
        /// therefore be replaced, not edited in place.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x27)]
        int EnumPorts([MarshalAs(UnmanagedType.BStr)] ref string PortNames);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(40)]
        bool PolyBezier([In] long DeviceValue, ref int x, ref int y, int Points, OutPutDeviceModeConstants DeviceMode);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x29)]
        bool FrameRect([In] long DeviceValue, int Left, int Top, int Right, int Bottom, OutPutDeviceModeConstants DeviceMode);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x2a)]
        bool DrawFocusRect([In] long hDC, int Left, int Top, int Right, int Bottom, DeviceUnitModeConstants UnitMode);
        /// <summary>
        /// Mixes one BSTR with three numeric references, so names and numbers come back through
        /// different marshaling paths in a single call.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x2b)]
        int EnumPaperSizes([MarshalAs(UnmanagedType.BStr)] ref string PaperNames, ref short PaperNumbers, ref int Width, ref int Height);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x2c)]
        int EnumPaperBins([MarshalAs(UnmanagedType.BStr)] ref string BinNames, ref short BinNumbers);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x2d)]
        int EnumResolutions(ref int XResolutions, ref int YResolutions);
        /// <summary>
        /// Takes a capability constant and returns an int, unlike the Enum members, which also
        /// write data back through references.
        /// </summary>
        [DispId(0x2e)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int GetArrayNum([In] PrinterCapabilityConstants CapNo);
        [DispId(0x2f)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        bool GetDefaultPrinter();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x30)]
        bool SetDefaultPrinter();
        /// <summary>
        /// BrushType, Style and TextRenderingHint are passed as shorts and ImageHandle as a long.
        /// FormatFlags and DeviceMode use the typed constant enums.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x31)]
        bool DrawString([In] long DeviceValue, int Left, int Top, int Right, int Bottom, short BrushType, short Style, [In] long ImageHandle, short TextRenderingHint, StringFormatFlagsConstants FormatFlags, OutPutDeviceModeConstants DeviceMode);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(50)]
        bool MeasureString([In] long hDC, int AreaWidth, int AreaHeight, ref float Width, ref float Height, ref int charactersFitted, ref int linesFilled, StringFormatFlagsConstants FormatFlags, DeviceUnitModeConstants UnitMode);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x33)]
        bool SaveDevModeHandle();
        /// <summary>
        /// UnmanagedType.Struct on an object parameter marshals it as a VARIANT. The callee may
        /// change the VARIANT's type, so after the call Red, Green and Blue can hold boxed values
        /// of another type than was passed in, and callers should convert rather than cast
        /// directly.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x34)]
        bool GetPixelVariant([In] long DeviceValue, int x, int y, [MarshalAs(UnmanagedType.Struct)] ref object Red, [MarshalAs(UnmanagedType.Struct)] ref object Green, [MarshalAs(UnmanagedType.Struct)] ref object Blue, OutPutDeviceModeConstants DeviceMode);
        /// <summary>
        /// Has no Points argument, unlike Polygon, so the number of points is not given separately
        /// and can only come from the VARIANT contents.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x35)]
        bool PolygonVariant([In] long DeviceValue, [MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct)] ref object y, OutPutDeviceModeConstants DeviceMode);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x36)]
        bool PolylineVariant([In] long DeviceValue, [MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct)] ref object y, OutPutDeviceModeConstants DeviceMode);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x37)]
        bool PolyBezierVariant([In] long DeviceValue, [MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct)] ref object y, OutPutDeviceModeConstants DeviceMode);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x38)]
        bool GetTextExtentVariant([In] long hDC, [MarshalAs(UnmanagedType.Struct)] ref object Width, [MarshalAs(UnmanagedType.Struct)] ref object Height, DeviceUnitModeConstants UnitMode);
        [DispId(0x39)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        bool GetPaperSizeVariant([In] long hDC, [MarshalAs(UnmanagedType.Struct)] ref object Left, [MarshalAs(UnmanagedType.Struct)] ref object Top, [MarshalAs(UnmanagedType.Struct)] ref object Right, [MarshalAs(UnmanagedType.Struct)] ref object Bottom, [MarshalAs(UnmanagedType.Struct)] ref object Width, [MarshalAs(UnmanagedType.Struct)] ref object Height, DeviceUnitModeConstants UnitMode);
        /// <summary>
        /// The int return value stays typed, and only the default-printer output moves into a
        /// VARIANT.
        /// </summary>
        [DispId(0x3a)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int EnumPrintersVariant([MarshalAs(UnmanagedType.Struct)] ref object DefaultPrinterNo);
        /// <summary>
        /// All four outputs, including the names that EnumPaperSizes returns as a BSTR, come back
        /// as VARIANTs whose type is set by the callee.
        /// </summary>
        [DispId(0x3b)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int EnumPaperSizesVariant([MarshalAs(UnmanagedType.Struct)] ref object PaperNames, [MarshalAs(UnmanagedType.Struct)] ref object PaperNumbers, [MarshalAs(UnmanagedType.Struct)] ref object Width, [MarshalAs(UnmanagedType.Struct)] ref object Height);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(60)]
        int EnumPaperBinsVariant([MarshalAs(UnmanagedType.Struct)] ref object BinNames, [MarshalAs(UnmanagedType.Struct)] ref object BinNumbers);
        [DispId(0x3d)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int EnumResolutionsVariant([MarshalAs(UnmanagedType.Struct)] ref object XResolutions, [MarshalAs(UnmanagedType.Struct)] ref object YResolutions);
        [DispId(0x3e)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int EnumPortsVariant([MarshalAs(UnmanagedType.Struct)] ref object PortNames);
        /// <summary>
        /// Mirrors MeasureString: the area size is still passed as plain ints and FormatFlags and
        /// UnitMode stay typed, while the four results come back as VARIANTs instead of float and
        /// int references.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x3f)]
        bool MeasureStringVariant([In] long hDC, int AreaWidth, int AreaHeight, [MarshalAs(UnmanagedType.Struct)] ref object Width, [MarshalAs(UnmanagedType.Struct)] ref object Height, [MarshalAs(UnmanagedType.Struct)] ref object charactersFitted, [MarshalAs(UnmanagedType.Struct)] ref object linesFilled, StringFormatFlagsConstants FormatFlags, DeviceUnitModeConstants UnitMode);
    }
}
