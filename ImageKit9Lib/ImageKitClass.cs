/*
 * Declares the COM interop surface of the ImageKit9Lib component: interfaces for scanning and
 * raster/vector conversion, coclass wrappers whose extern members are carried out by the native
 * control, and enums of option values passed to those members. No member here has a managed body.
 * Each call on ImageKitClass, MagnifierClass or PanWindowClass goes through the runtime-callable
 * wrapper to the COM object identified by the class's Guid attribute. Image data crosses the
 * boundary as 64-bit handles, marked with the LONG_PTR alias, which come back from creation or
 * copy methods and are passed to memory, palette and bitmap methods. Several operations come in
 * two forms: one with typed ref parameters and a Variant form taking object references.
 */
namespace ImageKit9Lib
{
    using System;
    using System.Runtime.InteropServices;
    using stdole;

    /// <summary>
    /// This ComImport interface has no InterfaceType attribute, so it is treated as dual, and
    /// early-bound calls go through the vtable in declaration order. Reordering, adding or removing
    /// a member shifts every later slot and misroutes calls. The DispId values only matter to
    /// late-bound callers.
    /// </summary>
    [ComImport, Guid("ADC0BD43-BE9A-413C-82AC-78253BC2E731"), TypeLibType((short) 0x10c0)]
    public interface IScan
    {
        /// <summary>
        /// HWND is a plain 64-bit integer rather than IntPtr, so a window handle has to be
        /// converted, for example with ToInt64. The five strings are marshaled as BSTRs for the
        /// call.
        /// </summary>
        [DispId(2)]
        bool Initialize([In, ComAliasName("ImageKit9Lib.LONG_PTR")] long HWND, short MajorNum, short MinorNum, [MarshalAs(UnmanagedType.BStr)] string VersionInfo, [MarshalAs(UnmanagedType.BStr)] string Manufacturer, [MarshalAs(UnmanagedType.BStr)] string ProductFamily, [MarshalAs(UnmanagedType.BStr)] string ProductName);
        [DispId(3)]
        bool Select();
        /// <summary>
        /// Because Index is marked In on a ref parameter, a value written by the component is not
        /// guaranteed to reach the caller's variable, so treat Index as input only.
        /// </summary>
        [DispId(4)]
        bool Exec([In] ref int Index);
        /// <summary>
        /// The measurements come back through the two ref floats, not through the return value. Any
        /// values the caller puts in them beforehand are also passed in.
        /// </summary>
        [DispId(5)]
        bool GetPhysicalSize(ref float Width, ref float Height);
        [DispId(6)]
        bool List();
        [DispId(7)]
        bool GetDSInfo();
        [DispId(8)]
        bool OpenDS();
        [DispId(9)]
        bool GetMinimumSize(ref float Width, ref float Height);
        /// <summary>
        /// List is declared as one short by reference, and ListNum is a separate count the caller
        /// supplies. GetBitDepthVariant takes the whole list as a single object instead.
        /// </summary>
        [DispId(10)]
        int GetBitDepth(ref short List, short ListNum);
        [DispId(11)]
        bool GetCapRange([In] ScanCapabilityConstants CapNo, ref short ConType);
        [DispId(12)]
        bool CloseDS();
        [DispId(13)]
        bool Terminate();
        [DispId(14)]
        bool IsCapSupported([In] ScanCapabilityConstants CapNo, ref int Value);
        /// <summary>
        /// Like GetBitDepth, List is one float by reference plus the count ListNum. ConType,
        /// CurrentIndex and DefaultIndex are all ref outputs alongside it.
        /// </summary>
        [DispId(15)]
        int GetCapEnum([In] ScanCapabilityConstants CapNo, ref short ConType, ref float List, ref int CurrentIndex, ref int DefaultIndex, int ListNum);
        [DispId(0x10)]
        bool IsOpenDS();
        [DispId(0x11)]
        void ClearProperty();
        /// <summary>
        /// Index is both Optional and a Variant, so late-bound callers can omit it. This differs
        /// from Exec, which always takes an int.
        /// </summary>
        [DispId(0x12)]
        bool ExecVariant([Optional, MarshalAs(UnmanagedType.Struct), In] ref object Index);
        [DispId(0x13)]
        bool GetPhysicalSizeVariant([MarshalAs(UnmanagedType.Struct)] ref object Width, [MarshalAs(UnmanagedType.Struct)] ref object Height);
        [DispId(20)]
        bool GetMinimumSizeVariant([MarshalAs(UnmanagedType.Struct)] ref object Width, [MarshalAs(UnmanagedType.Struct)] ref object Height);
        [DispId(0x15)]
        int GetBitDepthVariant([MarshalAs(UnmanagedType.Struct)] ref object List);
        [DispId(0x16)]
        bool GetCapRangeVariant([In] ScanCapabilityConstants CapNo, [MarshalAs(UnmanagedType.Struct)] ref object ConType);
        [DispId(0x17)]
        bool IsCapSupportedVariant([In] ScanCapabilityConstants CapNo, [MarshalAs(UnmanagedType.Struct)] ref object Value);
        [DispId(0x18)]
        int GetCapEnumVariant([In] ScanCapabilityConstants CapNo, [MarshalAs(UnmanagedType.Struct)] ref object ConType, [MarshalAs(UnmanagedType.Struct)] ref object List, [MarshalAs(UnmanagedType.Struct)] ref object CurrentIndex, [MarshalAs(UnmanagedType.Struct)] ref object DefaultIndex);
        /// <summary>
        /// Nothing in these declarations ties LoadTwain to FreeTwain, or either of them to
        /// Initialize, Terminate, OpenDS or CloseDS. Any required order of calls is enforced by the
        /// component, not here.
        /// </summary>
        [DispId(0x19)]
        bool LoadTwain([MarshalAs(UnmanagedType.BStr), In] string FileName);
        [DispId(0x1a)]
        bool FreeTwain();
    }

    /// <summary>
    /// The same vtable-order rule as IScan applies, because this is also a ComImport interface
    /// without an InterfaceType attribute.
    /// </summary>
    [ComImport, TypeLibType((short) 0x10c0), Guid("A91660E6-F0B7-43D6-A549-7107899E894A")]
    public interface IVector
    {
        /// <summary>
        /// The returned 64-bit value is an image handle of the same LONG_PTR kind that
        /// ImageKitClass methods accept as ImageHandle.
        /// </summary>
        [return: ComAliasName("ImageKit9Lib.LONG_PTR")]
        [DispId(2)]
        long CreateImage([In] CreateVectImageConstants Type, int Width, int Height, int Xdpi, int Ydpi);
        [DispId(3)]
        bool RasterToVector([In] bool BlackOnWhite, short Tolerance, int TimeOutSeconds);
        [DispId(4)]
        bool VectorToRaster([In] short BitCount, bool bDxfBlack, short BackRed, short BackGreen, short BackBlue);
    }

    /// <summary>
    /// Two pairs of names share values: BandPass and Text are both 3, and FineLine and HiPass are
    /// both 4. Comparing by value cannot tell the members of a pair apart, and Enum.ToString on 3
    /// or 4 may return either name. Members are listed alphabetically, so only the values matter.
    /// </summary>
    [Guid("F8B3073F-E511-4F53-8008-A0F948F920CE")]
    public enum ImageFilterConstants
    {
        ikImageFilterAuto = 1,
        ikImageFilterBandPass = 3,
        ikImageFilterFineLine = 4,
        ikImageFilterHiPass = 4,
        ikImageFilterLowPass = 2,
        ikImageFilterNone = 0,
        ikImageFilterText = 3
    }

    /// <summary>
    /// The values run 0 to 6, each used once. A zero-initialized field of this type reads as
    /// ikErrorImage. Every vector kind is 2 or higher, so for example ikVectorSVG = 5 is greater
    /// than ikRasterImage = 1.
    /// </summary>
    [Guid("AA8CE4F4-2531-4EA6-9B95-913C824E219F")]
    public enum ImageKindConstants
    {
        ikErrorImage = 0,
        ikRasterImage = 1,
        ikVectorDXF = 4,
        ikVectorEMF = 3,
        ikVectorSVG = 5,
        ikVectorSXF = 6,
        ikVectorWMF = 2
    }

    /// <summary>
    /// Calling new ImageKitClass() activates the COM class whose CLSID is in the Guid attribute,
    /// and the runtime supplies the bodies of the extern virtual members. The ComSourceInterfaces
    /// string names _IImageKitEvents, the source interface the event members below are wired to;
    /// the string is null-separated and ends with two nulls.
    /// </summary>
    [ComImport, ClassInterface((short) 0), TypeLibType((short) 0x22), ComSourceInterfaces("ImageKit9Lib._IImageKitEvents\0\0"), Guid("B336122E-61D8-46E8-822B-17A7BA54CC57")]
    public class ImageKitClass : IImageKit, ImageKit, _IImageKitEvents_Event
    {
        [DispId(-523), TypeLibFunc((short) 12)]
        public virtual extern void let_Picture([MarshalAs(UnmanagedType.Interface), In, ComAliasName("stdole.IPictureDisp")] IPictureDisp ppPicture);
        [DispId(-552)]
        public virtual extern void About();
        [DispId(10)]
        public virtual extern void Refresh();
        [DispId(11), TypeLibFunc((short) 0x40)]
        public virtual extern bool Display([In] DispModeConstants DispMode);
        [DispId(12)]
        public virtual extern bool Zoom([In] int Left, int Top, int Right, int Bottom);
        [DispId(13)]
        public virtual extern bool ScrollImage([In] ScrollDirConstants Dir);
        /// <summary>
        /// ImageHandle takes the same 64-bit handle that CreateImage and CopyImage return.
        /// GetMemorySize and FreeMemory both operate on such a handle.
        /// </summary>
        [DispId(14)]
        public virtual extern int GetMemorySize([In, ComAliasName("ImageKit9Lib.LONG_PTR")] long ImageHandle);
        [DispId(15)]
        public virtual extern bool FreeMemory([In, ComAliasName("ImageKit9Lib.LONG_PTR")] long ImageHandle);
        [DispId(0x10)]
        public virtual extern short GetSystemPalette();
        [DispId(0x11)]
        public virtual extern bool GetDpi();
        [DispId(0x12)]
        public virtual extern bool SetDpi();
        /// <summary>
        /// Red, Green and Blue are each one short by reference. GetPaletteVariant, by contrast,
        /// passes the three channels as objects, with an optional handle.
        /// </summary>
        [DispId(0x13)]
        public virtual extern bool GetPalette(ref short Red, ref short Green, ref short Blue, [ComAliasName("ImageKit9Lib.LONG_PTR")] long ImageHandle);
        [DispId(20)]
        public virtual extern bool SetPalette([In] ref short Red, ref short Green, ref short Blue, [ComAliasName("ImageKit9Lib.LONG_PTR")] long ImageHandle);
        [DispId(0x15)]
        public virtual extern bool GetOneBitPalCount(ref int Pal0, ref int Pal1, [ComAliasName("ImageKit9Lib.LONG_PTR")] long ImageHandle);
        /// <summary>
        /// The copy comes back as a new handle. It is the same long type that FreeMemory and
        /// GetMemorySize accept, so both the source and the copy are separate handles.
        /// </summary>
        [return: ComAliasName("ImageKit9Lib.LONG_PTR")]
        [DispId(0x16)]
        public virtual extern long CopyImage([ComAliasName("ImageKit9Lib.LONG_PTR"), In] long ImageHandle);
        [return: ComAliasName("ImageKit9Lib.LONG_PTR")]
        [DispId(0x17)]
        public virtual extern long CreateImage([In] int Width, int Height, short BitCount, short Red, short Green, short Blue);
        [DispId(0x18)]
        public virtual extern bool GetFromClipBrd();
        [DispId(0x19)]
        public virtual extern bool SetToClipBrd();
        [DispId(0x1a)]
        public virtual extern void ClearClipBrd();
        [DispId(0x1b)]
        public virtual extern bool IsClipBrdData();
        [DispId(0x1c)]
        public virtual extern bool DibFromBitmap([In, ComAliasName("ImageKit9Lib.LONG_PTR")] long hBm, [ComAliasName("ImageKit9Lib.LONG_PTR")] long hPal);
        /// <summary>
        /// Takes an image handle and returns a bitmap handle. DeleteBitmapObject is the member that
        /// accepts a bitmap handle of that type.
        /// </summary>
        [return: ComAliasName("ImageKit9Lib.LONG_PTR")]
        [DispId(0x1d)]
        public virtual extern long BitmapFromDib([ComAliasName("ImageKit9Lib.LONG_PTR"), In] long ImageHandle);
        [DispId(30)]
        public virtual extern bool DeleteBitmapObject([In, ComAliasName("ImageKit9Lib.LONG_PTR")] long hBitmap);
        /// <summary>
        /// The device contexts are 64-bit handles, and dwRop is passed through to the component
        /// unchanged as an int raster-operation code.
        /// </summary>
        [DispId(0x1f)]
        public virtual extern bool BitBlt([In, ComAliasName("ImageKit9Lib.LONG_PTR")] long hDCDst, int XDst, int YDst, int Width, int Height, [ComAliasName("ImageKit9Lib.LONG_PTR")] long hDCSrc, int XSrc, int YSrc, int dwRop);
        [DispId(0x20)]
        public virtual extern bool StretchBlt([In, ComAliasName("ImageKit9Lib.LONG_PTR")] long hDCDst, int XDst, int YDst, int WidthDst, int HeightDst, [ComAliasName("ImageKit9Lib.LONG_PTR")] long hDCSrc, int XSrc, int YSrc, int WidthSrc, int HeightSrc, int dwRop);
        [DispId(0x21)]
        public virtual extern bool GetImageType();
        [DispId(0x22)]
        public virtual extern bool GetDpiFromHdc([In, ComAliasName("ImageKit9Lib.LONG_PTR")] long hDC, ref int Xdpi, ref int Ydpi);
        /// <summary>
        /// ImageHandle is an Optional by-value object, so late-bound callers may leave it out. The
        /// channel arrays are exchanged through the three ref Variants.
        /// </summary>
        [DispId(0x23)]
        public virtual extern bool GetPaletteVariant([MarshalAs(UnmanagedType.Struct)] ref object Red, [MarshalAs(UnmanagedType.Struct)] ref object Green, [MarshalAs(UnmanagedType.Struct)] ref object Blue, [Optional, In, MarshalAs(UnmanagedType.Struct)] object ImageHandle);
        [DispId(0x24)]
        public virtual extern bool SetPaletteVariant([In, MarshalAs(UnmanagedType.Struct)] ref object Red, [In, MarshalAs(UnmanagedType.Struct)] ref object Green, [In, MarshalAs(UnmanagedType.Struct)] ref object Blue, [Optional, In, MarshalAs(UnmanagedType.Struct)] object ImageHandle);
        [DispId(0x25)]
        public virtual extern bool GetOneBitPalCountVariant([MarshalAs(UnmanagedType.Struct)] ref object Pal0, [MarshalAs(UnmanagedType.Struct)] ref object Pal1, [Optional, In, MarshalAs(UnmanagedType.Struct)] object ImageHandle);
        [DispId(0x26)]
        public virtual extern bool GetDpiFromHdcVariant([In, ComAliasName("ImageKit9Lib.LONG_PTR")] long hDC, [MarshalAs(UnmanagedType.Struct)] ref object Xdpi, [MarshalAs(UnmanagedType.Struct)] ref object Ydpi);
        /// <summary>
        /// This is the float form of the resolution query, with results written to the ref
        /// arguments. GetDpiVariant returns the same pair as objects.
        /// </summary>
        [DispId(0x27)]
        public virtual extern bool GetDpiF(ref float Xdpi, ref float Ydpi);
        [DispId(40)]
        public virtual extern bool SetDpiF([In] float Xdpi, float Ydpi);
        [DispId(0x29)]
        public virtual extern bool GetDpiVariant([MarshalAs(UnmanagedType.Struct)] ref object Xdpi, [MarshalAs(UnmanagedType.Struct)] ref object Ydpi);
        [DispId(0x2a)]
        public virtual extern bool DisplayImage();

        // The events come from the control itself through its connection point.
        public virtual extern event _IImageKitEvents_ClickEventHandler Click;
        public virtual extern event _IImageKitEvents_DblClickEventHandler DblClick;
        public virtual extern event _IImageKitEvents_KeyDownEventHandler KeyDown;
        public virtual extern event _IImageKitEvents_KeyPressEventHandler KeyPress;
        public virtual extern event _IImageKitEvents_KeyUpEventHandler KeyUp;
        public virtual extern event _IImageKitEvents_MouseDownEventHandler MouseDown;
        public virtual extern event _IImageKitEvents_MouseMoveEventHandler MouseMove;
        public virtual extern event _IImageKitEvents_MouseUpEventHandler MouseUp;
        public virtual extern event _IImageKitEvents_StartDispImageEventHandler StartDispImage;
        public virtual extern event _IImageKitEvents_EndDispImageEventHandler EndDispImage;
        public virtual extern event _IImageKitEvents_GetDragDropFileNameEventHandler GetDragDropFileName;
        public virtual extern event _IImageKitEvents_ScrollDispImageEventHandler ScrollDispImage;
        public virtual extern event _IImageKitEvents_MouseWheelUpImageEventHandler MouseWheelUpImage;
        public virtual extern event _IImageKitEvents_MouseWheelDownImageEventHandler MouseWheelDownImage;
        public virtual extern event _IImageKitEvents_MouseDownSelectLayerImageEventHandler MouseDownSelectLayerImage;
        public virtual extern event _IImageKitEvents_MouseUpSelectLayerImageEventHandler MouseUpSelectLayerImage;
        public virtual extern event _IImageKitEvents_MouseDownImageEventHandler MouseDownImage;
        public virtual extern event _IImageKitEvents_MouseUpImageEventHandler MouseUpImage;
        public virtual extern event _IImageKitEvents_MouseMoveImageEventHandler MouseMoveImage;
        public virtual extern event _IImageKitEvents_ProgressEventHandler Progress;
        public virtual extern event _IImageKitEvents_StartLoadEventHandler StartLoad;
        public virtual extern event _IImageKitEvents_EndLoadEventHandler EndLoad;
        public virtual extern event _IImageKitEvents_StartSaveEventHandler StartSave;
        public virtual extern event _IImageKitEvents_EndSaveEventHandler EndSave;
        public virtual extern event _IImageKitEvents_BeforeScanEventHandler BeforeScan;
        public virtual extern event _IImageKitEvents_ScanningEventHandler Scanning;
        public virtual extern event _IImageKitEvents_AfterScanEventHandler AfterScan;
        public virtual extern event _IImageKitEvents_StartRasterToVectorEventHandler StartRasterToVector;
        public virtual extern event _IImageKitEvents_EndRasterToVectorEventHandler EndRasterToVector;
        public virtual extern event _IImageKitEvents_SelEditFuncEventHandler SelEditFunc;
        public virtual extern event _IImageKitEvents_SelEditObjEventHandler SelEditObj;
        public virtual extern event _IImageKitEvents_StartPopUpMenuEventHandler StartPopUpMenu;
        public virtual extern event _IImageKitEvents_EndPopUpMenuEventHandler EndPopUpMenu;
        public virtual extern event _IImageKitEvents_EditToolBarEventHandler EditToolBar;
        public virtual extern event _IImageKitEvents_PanWindowEventHandler PanWindow;
        public virtual extern event _IImageKitEvents_ClickOnPanWindowEventHandler ClickOnPanWindow;
        public virtual extern event _IImageKitEvents_MagnifierMouseDownEventHandler MagnifierMouseDown;
        public virtual extern event _IImageKitEvents_MagnifierMouseMoveEventHandler MagnifierMouseMove;
        public virtual extern event _IImageKitEvents_MagnifierMouseUpEventHandler MagnifierMouseUp;
        public virtual extern event _IImageKitEvents_StartVectorToRasterEventHandler StartVectorToRaster;
        public virtual extern event _IImageKitEvents_EndVectorToRasterEventHandler EndVectorToRaster;
    }

    /// <summary>
    /// The values run 0 to 10, each used once. A zero-initialized field reads as ikIMENone.
    /// </summary>
    [Guid("289515CA-C8E5-4AD2-88AC-1167CD62164F")]
    public enum ImeModeConstants
    {
        ikIMEAutomatic = 7,
        ikIMECode = 10,
        ikIMEConversation = 9,
        ikIMEHanAlphaNumeric = 5,
        ikIMEHanKatakana = 3,
        ikIMENone = 0,
        ikIMEPhrasepredict = 6,
        ikIMEPlauralclause = 8,
        ikIMEZenAlphaNumeric = 4,
        ikIMEZenHirakana = 1,
        ikIMEZenKatakana = 2
    }

    /// <summary>
    /// ikOutside is 0, so it is the value a new field of this type starts with.
    /// </summary>
    [Guid("D905981B-4999-4718-AA4C-1B85D365C68E")]
    public enum InOutSelectModeConstants
    {
        ikInside = 1,
        ikOutside = 0
    }

    [Guid("5CA0C214-3887-4BCA-89C2-F8BE40AA8A93")]
    public enum InvalidHatchConstants
    {
        ikNonHatch = 0,
        ikShowHatch = 1,
        ikTransparentHatch = 2
    }

    /// <summary>
    /// ik411 is 0, so it is what an unset field of this type holds.
    /// </summary>
    [Guid("8F36E02D-9604-42AA-961D-EF8B5A5625E0")]
    public enum JpegSubsampConstants
    {
        ik411 = 0,
        ik422 = 1,
        ik444 = 2
    }

    /// <summary>
    /// The values run 0 to 14, each used once. ikLoad is 0, so it is the default of an unset field;
    /// the other members each name one format.
    /// </summary>
    [Guid("56BD95B2-B225-468B-AEFC-9D033EE65544")]
    public enum LoadFileConstants
    {
        ikLoad = 0,
        ikLoadBMP = 1,
        ikLoadDXF = 10,
        ikLoadEMF = 9,
        ikLoadFPX = 6,
        ikLoadGIF = 3,
        ikLoadJPEG = 2,
        ikLoadJPEG2000 = 12,
        ikLoadPCX = 7,
        ikLoadPNG = 5,
        ikLoadSVG = 11,
        ikLoadSXFP21 = 13,
        ikLoadSXFSFC = 14,
        ikLoadTIFF = 4,
        ikLoadWMF = 8
    }

    /// <summary>
    /// This is a coclass wrapper activated by its Guid; its one member is carried out by the
    /// component.
    /// </summary>
    [ComImport, ClassInterface((short) 0), Guid("12E58712-82CD-4ABA-84DB-5CF3469AFAA9")]
    public class MagnifierClass : IMagnifier, Magnifier
    {
        /// <summary>
        /// The x and y are ints and Scale is a double. The first argument turns the magnifier on or
        /// off.
        /// </summary>
        [DispId(2)]
        public virtual extern bool Show([In] bool Show, int x, int y, double Scale);
    }

    /// <summary>
    /// ikRectangleMagnifier is 0 and is therefore the default of an unset field.
    /// </summary>
    [Guid("7AE42757-0C65-4DDE-A171-B885E3E3D8BC")]
    public enum MagnifierTypeConstants
    {
        ikEllipseMagnifier = 2,
        ikRectangleMagnifier = 0,
        ikRoundRectMagnifier = 1
    }

    [Guid("99635A59-98BF-4611-A403-20394E440478")]
    public enum MouseWheelConstants
    {
        ikDisable = 0,
        ikHorizontal = 2,
        ikVertical = 1
    }

    [Guid("90C8A1A7-8C2E-4257-AEE7-68C1926242CC")]
    public enum NoiseFilterConstants
    {
        ikNoiseFilterAuto = 1,
        ikNoiseFilterLonePixel = 2,
        ikNoiseFilterMajorityRule = 3,
        ikNoiseFilterNone = 0
    }

    /// <summary>
    /// ikScreen is 0, so output goes to the screen when a field of this type is left at its
    /// default.
    /// </summary>
    [Guid("12233D27-A67A-477D-BCDF-EC1C764AA6C1")]
    public enum OutPutDeviceModeConstants
    {
        ikMemoryHandle = 2,
        ikPrinter = 1,
        ikScreen = 0
    }

    [Guid("5F02BBE7-0F24-441F-B52E-BB87C91C68F5")]
    public enum OverScanConstants
    {
        ikScanAll = 4,
        ikScanAuto = 1,
        ikScanLeftRight = 3,
        ikScanNone = 0,
        ikScanTopBottom = 2
    }

    [Guid("F903326F-02BE-49F0-B7D1-BB728B6890CF")]
    public enum PaintModeConstants
    {
        ikBorder = 0,
        ikSurface = 1
    }

    /// <summary>
    /// This is a coclass wrapper like MagnifierClass. Show takes only the on/off flag and no
    /// position.
    /// </summary>
    [Guid("90464792-8470-4B78-AD11-EAAFF85274CD"), ClassInterface((short) 0), ComImport]
    public class PanWindowClass : IPanWindow, PanWindow
    {
        [DispId(2)]
        public virtual extern bool Show([In] bool Show);
    }

    /// <summary>
    /// The values 1 through 16 each appear once and no member is 0. A zero-initialized field of
    /// this type therefore holds a value that matches no named member.
    /// </summary>
    [Guid("A82B4132-D591-4750-A9FE-7E9C029592FC")]
    public enum PenModeConstants
    {
        ikPenModeBlack = 1,
        ikPenModeCopyPen = 13,
        ikPenModeMaskNotPen = 3,
        ikPenModeMaskPen = 9,
        ikPenModeMaskPenNot = 5,
        ikPenModeMergeNotPen = 12,
        ikPenModeMergePen = 15,
        ikPenModeMergePenNot = 14,
        ikPenModeNop = 11,
        ikPenModeNot = 6,
        ikPenModeNotCopyPen = 4,
        ikPenModeNotMaskPen = 8,
        ikPenModeNotMergePen = 2,
        ikPenModeNotXorPen = 10,
        ikPenModeWhite = 0x10,
        ikPenModeXorPen = 7
    }

    /// <summary>
    /// The values are zero-based, one below the size in the name: ikPenSize3 is 2, and an unset
    /// field reads as ikPenSize1.
    /// </summary>
    [Guid("7497E254-BBAE-47EC-A930-43B6870B1B4C")]
    public enum PenSizeConstants
    {
        ikPenSize1 = 0,
        ikPenSize2 = 1,
        ikPenSize3 = 2,
        ikPenSize4 = 3,
        ikPenSize5 = 4
    }

    /// <summary>
    /// ikPenNull is 0, so an unset field of this type holds it rather than ikPenSolid.
    /// </summary>
    [Guid("05F272E8-A599-4068-849F-B44600489B7F")]
    public enum PenStyleConstants
    {
        ikPenDash = 2,
        ikPenDashDot = 4,
        ikPenDashDotDot = 5,
        ikPenDot = 3,
        ikPenInsideFrame = 6,
        ikPenNull = 0,
        ikPenSolid = 1
    }
}
