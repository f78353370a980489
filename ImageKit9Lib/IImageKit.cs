/*
 * Declares three COM interfaces through which managed code drives an unmanaged imaging component:
 * IImageKit for image handles, palettes, DPI, clipboard and GDI blits, and IMagnifier and
 * IPanWindow, which each expose one Show method. No member has a managed body, since the runtime
 * forwards every call to the COM object whose IID matches the interface's Guid. Image data stays
 * on the native side and crosses the boundary only as LONG_PTR values held in C# long. The values
 * returned by CopyImage, CreateImage and BitmapFromDib have the same type as the handle parameters
 * taken by other methods.
 */
namespace ImageKit9Lib
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// ComImport with no InterfaceType attribute is treated as dual, so early-bound calls go
    /// through vtable slots in declaration order. Members must keep the type library's order,
    /// because inserting or reordering one shifts every later slot. The DispId values matter only
    /// for late-bound IDispatch calls.
    /// </summary>
    [Guid("EDFF115B-4B46-4A57-BD90-D5BEB45147FE")]
    [ComImport]
    [TypeLibType(TypeLibTypeFlags.FDual|TypeLibTypeFlags.FNonExtensible|TypeLibTypeFlags.FDispatchable)]
    public interface IImageKit
    {
        /// <summary>
        /// The negative DispId falls in the range reserved for stock OLE control members. FBindable
        /// with FRequestEdit marks the property as data-bindable, with a request-edit notification
        /// expected before it changes. The picture is passed as an interface pointer, not copied.
        /// </summary>
        [DispId(-523)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [TypeLibFunc(TypeLibFuncFlags.FBindable|TypeLibFuncFlags.FRequestEdit)]
        void let_Picture([In, MarshalAs(UnmanagedType.Interface), ComAliasName("stdole.IPictureDisp")] stdole.IPictureDisp ppPicture);
        /// <summary>
        /// Another reserved negative ID, used by containers for the stock about-box method.
        /// </summary>
        [DispId(-552)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void About();
        [DispId(10)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Refresh();
        /// <summary>
        /// FHidden only hides the member from object browsers; it stays callable. The VariantBool
        /// return is a 16-bit VARIANT_BOOL, where 0 maps to false and VARIANT_TRUE (-1) maps to
        /// true.
        /// </summary>
        [DispId(11)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        [return: MarshalAs(UnmanagedType.VariantBool)]
        bool Display(
            [In] DispModeConstants DispMode);
        /// <summary>
        /// Only Left carries [In], but by-value parameters are in-only anyway, so Top, Right and
        /// Bottom marshal the same way.
        /// </summary>
        [DispId(12)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.VariantBool)]
        bool Zoom(
            [In] int Left,
            int Top,
            int Right,
            int Bottom);
        [DispId(13)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.VariantBool)]
        bool ScrollImage(
            [In] ScrollDirConstants Dir);
        /// <summary>
        /// ComAliasName only records the type library's LONG_PTR name. The value itself always
        /// travels as a 64-bit long here.
        /// </summary>
        [DispId(14)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int GetMemorySize(
            [In, ComAliasName("ImageKit9Lib.LONG_PTR")] long ImageHandle);
        [DispId(15)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.VariantBool)]
        bool FreeMemory(
            [In, ComAliasName("ImageKit9Lib.LONG_PTR")] long ImageHandle);
        /// <summary>
        /// This takes no image handle and returns a 16-bit value straight from the component.
        /// </summary>
        [DispId(0x10)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        short GetSystemPalette();
        [DispId(0x11)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.VariantBool)]
        bool GetDpi();
        [DispId(0x12)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.VariantBool)]
        bool SetDpi();
        /// <summary>
        /// Each ref short crosses as a pointer to the caller's single variable, so the component
        /// can write a result into it. No array marshaling is declared.
        /// </summary>
        [DispId(0x13)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.VariantBool)]
        bool GetPalette(
            ref short Red,
            ref short Green,
            ref short Blue,
            [ComAliasName("ImageKit9Lib.LONG_PTR")] long ImageHandle);
        /// <summary>
        /// Same shape as GetPalette, with the three colour components passed by pointer followed by
        /// the target handle.
        /// </summary>
        [DispId(20)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.VariantBool)]
        bool SetPalette(
            [In] ref short Red,
            ref short Green,
            ref short Blue,
            [ComAliasName("ImageKit9Lib.LONG_PTR")] long ImageHandle);
        /// <summary>
        /// Pal0 and Pal1 are passed by pointer so the component can fill in both counts in one
        /// call.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0x15)]
        [return: MarshalAs(UnmanagedType.VariantBool)]
        bool GetOneBitPalCount(
            ref int Pal0,
            ref int Pal1,
            [ComAliasName("ImageKit9Lib.LONG_PTR")] long ImageHandle);
        /// <summary>
        /// Returns a new LONG_PTR value distinct in type from nothing else here, so it can feed any
        /// handle parameter.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0x16)]
        [return: ComAliasName("ImageKit9Lib.LONG_PTR")]
        long CopyImage(
            [In, ComAliasName("ImageKit9Lib.LONG_PTR")] long ImageHandle);
        /// <summary>
        /// BitCount and the three colour components are 16-bit shorts, while the dimensions are
        /// 32-bit ints.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: ComAliasName("ImageKit9Lib.LONG_PTR")]
        [DispId(0x17)]
        long CreateImage(
            [In] int Width,
            int Height,
            short BitCount,
            short Red,
            short Green,
            short Blue);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(24)]
        [return: MarshalAs(UnmanagedType.VariantBool)]
        bool GetFromClipBrd();
        [return: MarshalAs(UnmanagedType.VariantBool)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(25)]
        bool SetToClipBrd();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(26)]
        void ClearClipBrd();
        [return: MarshalAs(UnmanagedType.VariantBool)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(27)]
        bool IsClipBrdData();
        /// <summary>
        /// Both GDI handles cross as LONG_PTR values; nothing here converts or validates them.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(28)]
        [return: MarshalAs(UnmanagedType.VariantBool)]
        bool DibFromBitmap(
            [In, ComAliasName("ImageKit9Lib.LONG_PTR")] long hBm,
            [ComAliasName("ImageKit9Lib.LONG_PTR")] long hPal);
        /// <summary>
        /// The result is a LONG_PTR of the same type that DeleteBitmapObject accepts.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(29)]
        [return: ComAliasName("ImageKit9Lib.LONG_PTR")]
        long BitmapFromDib(
            [In, ComAliasName("ImageKit9Lib.LONG_PTR")] long ImageHandle);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(30)]
        [return: MarshalAs(UnmanagedType.VariantBool)]
        bool DeleteBitmapObject(
            [In, ComAliasName("ImageKit9Lib.LONG_PTR")] long hBitmap);
        /// <summary>
        /// dwRop is passed through unchanged as a 32-bit raster-operation code, alongside
        /// destination and source device-context handles.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(31)]
        [return: MarshalAs(UnmanagedType.VariantBool)]
        bool BitBlt(
            [In, ComAliasName("ImageKit9Lib.LONG_PTR")] long hDCDst,
            int XDst,
            int YDst,
            int Width,
            int Height,
            [ComAliasName("ImageKit9Lib.LONG_PTR")] long hDCSrc,
            int XSrc,
            int YSrc,
            int dwRop);
        /// <summary>
        /// Unlike BitBlt, this takes separate source and destination sizes, so for example a 100x50
        /// source into a 200x100 destination doubles each axis.
        /// </summary>
        [return: MarshalAs(UnmanagedType.VariantBool)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(32)]
        bool StretchBlt(
            [In, ComAliasName("ImageKit9Lib.LONG_PTR")] long hDCDst,
            int XDst,
            int YDst,
            int WidthDst,
            int HeightDst,
            [ComAliasName("ImageKit9Lib.LONG_PTR")] long hDCSrc,
            int XSrc,
            int YSrc,
            int WidthSrc,
            int HeightSrc,
            int dwRop);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(33)]
        [return: MarshalAs(UnmanagedType.VariantBool)]
        bool GetImageType();
        /// <summary>
        /// Xdpi and Ydpi are written through pointers to the caller's ints.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(34)]
        [return: MarshalAs(UnmanagedType.VariantBool)]
        bool GetDpiFromHdc(
            [In, ComAliasName("ImageKit9Lib.LONG_PTR")] long hDC,
            ref int Xdpi,
            ref int Ydpi);
        /// <summary>
        /// UnmanagedType.Struct on object marshals as a VARIANT, so the component may return any
        /// variant type in Red, Green and Blue. When a C# caller omits the Optional ImageHandle,
        /// Type.Missing is passed and arrives as VT_ERROR with DISP_E_PARAMNOTFOUND.
        /// </summary>
        [return: MarshalAs(UnmanagedType.VariantBool)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(35)]
        bool GetPaletteVariant(
            [MarshalAs(UnmanagedType.Struct)] ref object Red,
            [MarshalAs(UnmanagedType.Struct)] ref object Green,
            [MarshalAs(UnmanagedType.Struct)] ref object Blue,
            [In, Optional, MarshalAs(UnmanagedType.Struct)] object ImageHandle);
        /// <summary>
        /// Same VARIANT-based shape as GetPaletteVariant. The colour arguments are still passed by
        /// reference even though they are marked In.
        /// </summary>
        [return: MarshalAs(UnmanagedType.VariantBool)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(36)]
        bool SetPaletteVariant(
            [In, MarshalAs(UnmanagedType.Struct)] ref object Red,
            [MarshalAs(UnmanagedType.Struct)] ref object Green,
            [MarshalAs(UnmanagedType.Struct)] ref object Blue,
            [In, Optional, MarshalAs(UnmanagedType.Struct)] object ImageHandle);
        /// <summary>
        /// This is the VARIANT counterpart of GetOneBitPalCount, with the same optional-handle
        /// behaviour.
        /// </summary>
        [return: MarshalAs(UnmanagedType.VariantBool)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(37)]
        bool GetOneBitPalCountVariant(
            [MarshalAs(UnmanagedType.Struct)] ref object Pal0,
            [MarshalAs(UnmanagedType.Struct)] ref object Pal1,
            [In, Optional, MarshalAs(UnmanagedType.Struct)] object ImageHandle);
        /// <summary>
        /// The device context stays a LONG_PTR while both DPI outputs are VARIANTs.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(38)]
        [return: MarshalAs(UnmanagedType.VariantBool)]
        bool GetDpiFromHdcVariant(
            [In, ComAliasName("ImageKit9Lib.LONG_PTR")] long hDC,
            [MarshalAs(UnmanagedType.Struct)] ref object Xdpi,
            [MarshalAs(UnmanagedType.Struct)] ref object Ydpi);
        /// <summary>
        /// These are 32-bit floats written through pointers, allowing fractional DPI where GetDpi
        /// returns only a flag.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(39)]
        [return: MarshalAs(UnmanagedType.VariantBool)]
        bool GetDpiF(
            ref float Xdpi,
            ref float Ydpi);
        /// <summary>
        /// Both values are passed by value, so nothing is written back to the caller.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(40)]
        [return: MarshalAs(UnmanagedType.VariantBool)]
        bool SetDpiF(
            [In] float Xdpi,
            float Ydpi);
        [return: MarshalAs(UnmanagedType.VariantBool)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(41)]
        bool GetDpiVariant(
            [MarshalAs(UnmanagedType.Struct)] ref object Xdpi,
            [MarshalAs(UnmanagedType.Struct)] ref object Ydpi);
        [return: MarshalAs(UnmanagedType.VariantBool)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(42)]
        bool DisplayImage();
    }

    /// <summary>
    /// This is a separate dual interface with its own IID. The parameter shares the method's name
    /// Show, and Scale is a 64-bit double.
    /// </summary>
    [Guid("A3386EB2-68F3-45BA-980E-34E5E7C42C9E")]
    [TypeLibType(TypeLibTypeFlags.FDual|TypeLibTypeFlags.FNonExtensible|TypeLibTypeFlags.FDispatchable)]
    [ComImport]
    public interface IMagnifier
    {
        // Methods:
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(2)]
        [return: MarshalAs(UnmanagedType.VariantBool)]
        bool Show(
            [In, MarshalAs(UnmanagedType.VariantBool)] bool Show,
            int x,
            int y,
            double Scale);
    }

    /// <summary>
    /// DispId 2 repeats IMagnifier's, which is allowed because dispatch IDs are scoped to each
    /// interface.
    /// </summary>
    [Guid("B3FBDCC1-4B78-48D1-ABEA-A88F358A106A")]
    [TypeLibType(TypeLibTypeFlags.FDual|TypeLibTypeFlags.FNonExtensible|TypeLibTypeFlags.FDispatchable)]
    [ComImport]
    public interface IPanWindow
    {
        // Methods:
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(2)]
        [return: MarshalAs(UnmanagedType.VariantBool)]
        bool Show([In, MarshalAs(UnmanagedType.VariantBool)] bool Show);
    }
}
