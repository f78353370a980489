/*
 * Declares the managed side of a COM type library: enumerations whose integer values are passed
 * into native calls, and two ComImport coclass wrappers whose methods have no managed body. Each
 * wrapper method is an extern InternalCall, so the runtime forwards it to the registered native
 * object identified by the class Guid. The DispId numbers let late-bound callers reach the same
 * members through IDispatch. The scan wrapper takes capability numbers from
 * ScanCapabilityConstants and returns results through ref parameters, and several calls have a
 * Variant twin that exchanges the same data as VARIANTs. The classes declare no fields, so any
 * state between calls lives in the native object.
 */
namespace ImageKit9Lib
{

    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// Each enum carries a fixed Guid for its type library identity, and only its integer values
    /// cross into native code. Editing a Guid or a value changes what the native side receives, and
    /// no compiler check will catch a mismatch.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("048C45DC-73C2-4D4B-9EC7-5A2BF6CF53A8")]
    public enum ScanCapabilityConstants
    {

        /// <summary>
        /// Passed as CapNo to GetCapRange, IsCapSupported, GetCapEnum and their Variant forms; the
        /// member is converted to its integer, so the number, not the name, is what the native code
        /// sees.
        /// </summary>
        ikScanCompression = 256,

        ikScanPixelType = 257,

        ikScanUnits = 258,

        ikScanTransferMode = 259,

        ikScanFeederEnabled = 4098,

        ikScanFeederLoaded = 4099,

        ikScanIndicator = 4107,

        ikScanUiControllable = 4110,

        ikScanDeviceonline = 4111,

        ikScanThumbnailsEnabled = 4113,

        ikScanDuplex = 4114,

        ikScanBrightness = 4353,

        ikScanContrast = 4355,

        ikScanGamma = 4360,

        ikScanHalfTone = 4361,

        ikScanHighlight = 4362,

        ikScanFileFormat = 4364,

        ikScanDropoutColor = 4366,

        ikScanOrientation = 4368,

        ikScanShadow = 4371,

        ikScanXResolution = 4376,

        ikScanYResolution = 4377,

        ikScanPaperSize = 4386,

        ikScanThreshold = 4387,

        ikScanXScaling = 4388,

        ikScanYScaling = 4389,

        ikScanBitDepthReduction = 4396,

        ikScanUndefinedImagesize = 4397,

        ikScanImageDataset = 4398,

        ikScanImageFilter = 4423,

        ikScanNoiseFilter = 4424,

        ikScanBorderDetection = 4432,

        ikScanDeskew = 4433,

        ikScanJpegQuality = 4435,

        /// <summary>
        /// From here the members use a separate, much higher numeric range instead of continuing
        /// the sequence above.
        /// </summary>
        ikScanScanningSpeed = 61441,

        ikScanMoirefilter = 61442,

        ikScanMoirefilterMaxResolution = 61443,

        ikScanSharpness = 61444,

        ikScanRotateBack = 61445,

        ikScanExtUiMode = 61446,

        ikScanDynamicThreshold = 61447,

        ikScanPixelAutomationCap = 61448,

        ikScanMultiStream = 61449,

        ikScanTextOrientationRecognitionCap = 61450,

        ikScanSkipBlankPage = 61451,

        ikScanRemoveHole = 61452,

        ikScanFocusPosition = 61453,

        ikScanTextEnhancement = 61454,

        /// <summary>
        /// These four sit after the high range even though their values fall among the lower
        /// members, so the list's position order is not its numeric order.
        /// </summary>
        ikScanEnableDSUIOnly = 4116,

        ikScanCustomDSData = 4117,

        ikScanOverScan = 4425,

        ikScanRotation = 4385,

        ikScanImageMerge = 4444,
    }
    
    [System.Runtime.InteropServices.GuidAttribute("31A1566F-76B5-4885-B974-E00CDC61C1FD")]
    public enum ScanCompressionConstants
    {

        /// <summary>
        /// The codes run without gaps from 0 to 12, and 0 is also the enum's default value.
        /// </summary>
        ikScanNoCompress = 0,

        ikScanPackbits = 1,

        ikScanGroup3_1D = 2,

        ikScanGroup3_1D_EOL = 3,

        ikScanGroup3_2D = 4,

        ikScanGroup4 = 5,

        ikScanJPEG = 6,

        ikScanLZW = 7,

        ikScanJBIG = 8,

        ikScanPNG = 9,

        ikScanRLE4 = 10,

        ikScanRLE8 = 11,

        ikScanBITFIELDS = 12,
    }
    
    [System.Runtime.InteropServices.GuidAttribute("2081451C-29F1-492F-9680-D901D5B270D9")]
    public enum ScanFileFormatConstants
    {

        ikScanFileTIFF = 0,

        ikScanFilePICT = 1,

        ikScanFileBMP = 2,

        ikScanFileXBM = 3,

        ikScanFileJFIF = 4,

        ikScanFileFPX = 5,

        ikScanFileTIFFMULTI = 6,

        ikScanFilePNG = 7,

        ikScanFileSPIFF = 8,

        ikScanFileEXIF = 9,

        ikScanFilePdf = 10,

        ikScanFileJp2 = 11,

        /// <summary>
        /// No member has the value 12, so casting 12 to this enum gives an unnamed value whose
        /// ToString is "12".
        /// </summary>
        ikScanFileJpx = 13,

        ikScanFileDejavu = 14,

        ikScanFilePdfA = 15,

        ikScanFilePdfA2 = 16,
    }
    
    [System.Runtime.InteropServices.GuidAttribute("EA180131-EFF2-4CCD-B81F-9FFFC5F1953F")]
    public enum ScanImageMergeConstants
    {

        /// <summary>
        /// Zero means no merge and is also default(ScanImageMergeConstants), so an uninitialized
        /// field of this type reads as ikScanImageMergeNone.
        /// </summary>
        ikScanImageMergeNone = 0,

        ikScanImageMergeFrontOnTop = 1,

        ikScanImageMergeFrontOnBottom = 2,

        ikScanImageMergeFrontOnLeft = 3,

        ikScanImageMergeFrontOnRight = 4,
    }
    
    [System.Runtime.InteropServices.GuidAttribute("985B22FB-19CE-4E85-973D-DB8A82FCBDCA")]
    public enum ScanModeConstants
    {

        ikScanDOC = 0,

        ikScanADF1 = 1,

        ikScanADF2 = 2,

        ikScanCAM = 3,

        ikScanCAMArray = 4,

        ikScanCAMThumb = 5,

        ikScanCAMThumbArray = 6,

        ikPositiveFilm1 = 7,

        ikPositiveFilm2 = 8,

        /// <summary>
        /// Stands apart at 100, well beyond the contiguous 0–8 run of scan modes above.
        /// </summary>
        ikInformationFile = 100,
    }
    
    [System.Runtime.InteropServices.GuidAttribute("A5FD9F7E-75AD-4462-8363-E8F32077A024")]
    public enum ScanOrientationConstants
    {

        ikScanRotate0 = 0,

        ikScanRotate90 = 1,

        ikScanRotate180 = 2,

        ikScanRotate270 = 3,

        /// <summary>
        /// Lies outside the 0–3 rotation steps, so code that turns the value into degrees as value
        /// × 90 must handle it first: 3 gives 270, but 1000 would give 90000.
        /// </summary>
        ikScanTextOrientationRecognition = 1000,
    }
    
    [System.Runtime.InteropServices.GuidAttribute("0B8C8278-C339-4FA8-AFCD-F3462EFDF37D")]
    public enum ScanPaperSizeConstants
    {

        /// <summary>
        /// Several members below share values, so some names are aliases of others.
        /// </summary>
        ikScanUserSize = 0,

        ikScanA4LETTER = 1,

        ikScanB5LETTER = 2,

        ikScanUSLETTER = 3,

        ikScanUSLEGAL = 4,

        ikScanA5 = 5,

        ikScanB4 = 6,

        ikScanB6 = 7,

        /// <summary>
        /// No member has the value 8; the numbering jumps from ikScanB6 = 7 to 9.
        /// </summary>
        ikScanUSLEDGER = 9,

        ikScanUSEXECUTIVE = 10,

        ikScanA3 = 11,

        ikScanB3 = 12,

        ikScanA6 = 13,

        ikScanC4 = 14,

        ikScanC5 = 15,

        ikScanC6 = 16,

        ikScan4A0 = 17,

        ikScan2A0 = 18,

        ikScanA0 = 19,

        ikScanA1 = 20,

        ikScanA2 = 21,

        /// <summary>
        /// Has the same value, 1, as ikScanA4LETTER. Enum.GetName or ToString on 1 returns only one
        /// of the two names, and a switch cannot have separate case labels for both.
        /// </summary>
        ikScanA4 = 1,

        ikScanA7 = 22,

        ikScanA8 = 23,

        ikScanA9 = 24,

        ikScanA10 = 25,

        ikScanISOB0 = 26,

        ikScanISOB1 = 27,

        ikScanISOB2 = 28,

        /// <summary>
        /// Reuses 12 from ikScanB3, as ikScanISOB4 reuses 6 from ikScanB4 and ikScanISOB6 reuses 7
        /// from ikScanB6.
        /// </summary>
        ikScanISOB3 = 12,

        ikScanISOB4 = 6,

        ikScanISOB5 = 29,

        ikScanISOB6 = 7,

        ikScanISOB7 = 30,

        ikScanISOB8 = 31,

        ikScanISOB9 = 32,

        ikScanISOB10 = 33,

        ikScanJISB0 = 34,

        ikScanJISB1 = 35,

        ikScanJISB2 = 36,

        ikScanJISB3 = 37,

        ikScanJISB4 = 38,

        /// <summary>
        /// Reuses 2, the value of ikScanB5LETTER.
        /// </summary>
        ikScanJISB5 = 2,

        ikScanJISB6 = 39,

        ikScanJISB7 = 40,

        ikScanJISB8 = 41,

        ikScanJISB9 = 42,

        ikScanJISB10 = 43,

        ikScanC0 = 44,

        ikScanC1 = 45,

        ikScanC2 = 46,

        ikScanC3 = 47,

        ikScanC7 = 48,

        ikScanC8 = 49,

        ikScanC9 = 50,

        ikScanC10 = 51,

        ikScanUSSTATEMENT = 52,

        ikScanBUSINESSCARD = 53,

        /// <summary>
        /// One more than the highest paper code, so the check value &lt; ikScanMaxSize admits 0
        /// through 53, including 8, which has no name. ikScanUndefinedSize at 1000 falls outside
        /// that check.
        /// </summary>
        ikScanMaxSize = 54,

        ikScanUndefinedSize = 1000,
    }
    
    [System.Runtime.InteropServices.GuidAttribute("1622FD58-8EDB-4728-A8F0-E4E33ED8818C")]
    public enum ScanPixelTypeConstants
    {

        ikScanPixelBW = 0,

        ikScanPixelGray = 1,

        ikScanPixelRGB = 2,

        ikScanPixelPalette = 3,

        /// <summary>
        /// The members from 1000 up lie outside the 0–3 single pixel types, so a range check of 0
        /// to 3 rejects them.
        /// </summary>
        ikScanPixelAutomation = 1000,

        ikScanPixelGrayAndBW = 1001,

        ikScanPixelRGBAndBW = 1002,
    }
    
    [System.Runtime.InteropServices.GuidAttribute("92C5BD99-7CA9-4BE1-B0DE-C479954DA613")]
    public enum ScanTransferConstants
    {

        ikScanNative = 0,

        ikScanFile = 1,

        ikScanMemory = 2,

        ikScanFile2 = 3,
    }
    
    [System.Runtime.InteropServices.GuidAttribute("60F32EE7-5FE8-42EF-82EC-6B6DE548FB55")]
    public enum ScanUIModeConstants
    {

        ikScanUI = 0,

        ikScanUICLOSE = 1,

        ikScanNONUI = 2,

        ikScanSetUIOnly = 3,
    }
    
    [System.Runtime.InteropServices.GuidAttribute("C943C1AE-6F04-4E84-B7AF-EC5C06A53C42")]
    public enum ScanUnitConstants
    {

        /// <summary>
        /// Zero here means inch, unlike UnitConstants, where zero means ikNone.
        /// </summary>
        ikScanInch = 0,

        ikScanCM = 1,

        ikScanPica = 2,

        ikScanPoint = 3,

        ikScanTwip = 4,

        ikScanPixel = 5,

        ikScanMillimeters = 6,
    }
    
    [System.Runtime.InteropServices.GuidAttribute("0B3BF46B-6F93-4CC3-A9E3-7D4134FB67B0")]
    public enum ScrollDirConstants
    {

        /// <summary>
        /// The directions go clockwise from up-left in 45-degree steps, so (value + 4) % 8 gives
        /// the opposite direction: ikUp 1 gives 5, ikDown, and ikRight 3 gives 7, ikLeft.
        /// </summary>
        ikUpLeft = 0,

        ikUp = 1,

        ikUpRight = 2,

        ikRight = 3,

        ikDownRight = 4,

        ikDown = 5,

        ikDownLeft = 6,

        ikLeft = 7,
    }
    
    [System.Runtime.InteropServices.GuidAttribute("8AAE91BD-A2E9-480E-BBA8-D8917B7CA40C")]
    public enum SelEditFuncConstants
    {

        /// <summary>
        /// The tool codes are contiguous from 0 to 19.
        /// </summary>
        ikArrow = 0,

        ikZoom = 1,

        ikSelect = 2,

        ikFreeSelect = 3,

        ikPen = 4,

        ikSelectColor = 5,

        ikRectangle = 6,

        ikEllipse = 7,

        ikRoundRect = 8,

        ikLine = 9,

        ikBezier = 10,

        ikFillColor = 11,

        ikAirBrush = 12,

        ikText = 13,

        ikFont = 14,

        ikEraser = 15,

        ikPolyline = 16,

        ikPolygon = 17,

        ikStamp = 18,

        ikImage = 19,
    }
    
    [System.Runtime.InteropServices.GuidAttribute("F1D8C96A-1D40-4303-96B2-B9D35B243A79")]
    public enum SelEditObjConstants
    {

        /// <summary>
        /// The pen, airbrush and eraser sizes 1–5 each form a consecutive run. Size n maps to
        /// ikPen1 + n − 1, so ikPen3 is 3 + 3 − 1 = 5; airbrush sizes start at 16 and eraser sizes
        /// at 21.
        /// </summary>
        ikFrame = 0,

        ikFill = 1,

        ikFillFrame = 2,

        ikPen1 = 3,

        ikPen2 = 4,

        ikPen3 = 5,

        ikPen4 = 6,

        ikPen5 = 7,

        ikForeColor = 8,

        ikBackColor = 9,

        ikTransparent = 10,

        ikOpaque = 11,

        ikSquare = 12,

        ikQuadrangle = 13,

        ikCircle = 14,

        ikOval = 15,

        ikAirBrush1 = 16,

        ikAirBrush2 = 17,

        ikAirBrush3 = 18,

        ikAirBrush4 = 19,

        ikAirBrush5 = 20,

        ikEraser1 = 21,

        ikEraser2 = 22,

        ikEraser3 = 23,

        ikEraser4 = 24,

        ikEraser5 = 25,

        ikBlur = 26,

        ikSharpness = 27,
    }
    
    [System.Runtime.InteropServices.GuidAttribute("4F7A8E82-3757-48F0-ABC0-A8A3A24A65EA")]
    public enum StretchModeConstants
    {

        ikRefineImage = 0,

        ikBlackOnWhite = 1,

        ikWhiteOnBlack = 2,

        ikColorOnColor = 3,

        ikHalftone = 4,
    }
    
    [System.Runtime.InteropServices.GuidAttribute("F31F05DB-1E13-4C70-911C-965AAB944172")]
    public enum StringFormatFlagsConstants
    {

        /// <summary>
        /// Each value is a single bit, so values combine with | and are tested with &amp;:
        /// ikDirectionVertical | ikNoWrap = 2 | 4096 = 4098. The enum has no Flags attribute, so
        /// ToString on 4098 prints "4098", and the no-flags value 0 has no name.
        /// </summary>
        ikDirectionRightToLeft = 1,

        ikDirectionVertical = 2,

        ikNoFitBlackBox = 4,

        ikDisplayFormatControl = 32,

        ikNoFontFallback = 1024,

        ikMeasureTrailingSpaces = 2048,

        ikNoWrap = 4096,

        ikLineLimit = 8192,

        ikNoClip = 16384,
    }
    
    [System.Runtime.InteropServices.GuidAttribute("8FA3A9F4-CC3B-4FA4-813E-2B3AD026E451")]
    public enum TiffColorSpaceConstants
    {

        ikRGB = 0,

        ikCMYK = 1,
    }
    
    [System.Runtime.InteropServices.GuidAttribute("3C469DEE-A9AA-4EE3-B829-6FDE2ED79E60")]
    public enum UnitConstants
    {

        /// <summary>
        /// Shares no numbering with ScanUnitConstants: casting ikScanInch (0) to this enum gives
        /// ikNone.
        /// </summary>
        ikNone = 0,

        ikPixel = 1,

        ikmm = 2,

        ikInch = 3,
    }
    
    /// <summary> Wrapper class for the class ImageKit9Lib.ScanClass </summary>
    [ClassInterface(ClassInterfaceType.None)]
    [Guid("09C05287-73C4-41EB-BF10-2F22EB4D9721")]
    [ComImport()]
    public class ScanClass : IScan, Scan
    {
        
        /// <summary>
        /// The window handle is declared as a 64-bit long under the LONG_PTR alias whatever the
        /// process bitness, so a caller holding an IntPtr passes handle.ToInt64(). The string
        /// arguments are marshaled as BSTRs.
        /// </summary>
        [DispId(2)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern bool Initialize([In(), ComAliasName("ImageKit9Lib.LONG_PTR")] long HWND, short MajorNum, short MinorNum, [MarshalAs(UnmanagedType.BStr)] string VersionInfo, [MarshalAs(UnmanagedType.BStr)] string Manufacturer, [MarshalAs(UnmanagedType.BStr)] string ProductFamily, [MarshalAs(UnmanagedType.BStr)] string ProductName);
        
        [DispId(3)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern bool Select();
        
        [DispId(4)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern bool Exec([In()] ref int Index);
        
        /// <summary>
        /// Results come back through the ref floats, and C# requires both variables to be assigned
        /// before the call.
        /// </summary>
        [DispId(5)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern bool GetPhysicalSize(ref float Width, ref float Height);
        
        [DispId(6)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern bool List();
        
        [DispId(7)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern bool GetDSInfo();
        
        [DispId(8)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern bool OpenDS();
        
        [DispId(9)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern bool GetMinimumSize(ref float Width, ref float Height);
        
        /// <summary>
        /// Only the address of one short crosses the boundary, and ListNum is the only length
        /// given. To supply a buffer, pass ref array[0] from an array with at least ListNum
        /// elements.
        /// </summary>
        [DispId(10)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int GetBitDepth(ref short List, short ListNum);
        
        [DispId(11)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern bool GetCapRange([In()] ScanCapabilityConstants CapNo, ref short ConType);
        
        [DispId(12)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern bool CloseDS();
        
        [DispId(13)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern bool Terminate();
        
        [DispId(14)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern bool IsCapSupported([In()] ScanCapabilityConstants CapNo, ref int Value);
        
        /// <summary>
        /// Uses the same single-address pattern as GetBitDepth, with ListNum as the length of the
        /// float buffer that starts at List. The current and default positions come back separately
        /// through CurrentIndex and DefaultIndex.
        /// </summary>
        [DispId(15)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int GetCapEnum([In()] ScanCapabilityConstants CapNo, ref short ConType, ref float List, ref int CurrentIndex, ref int DefaultIndex, int ListNum);
        
        [DispId(16)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern bool IsOpenDS();
        
        /// <summary>
        /// The only member with no return value, so a caller gets no success flag from it.
        /// </summary>
        [DispId(17)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void ClearProperty();
        
        /// <summary>
        /// UnmanagedType.Struct on an object parameter marshals it as a VARIANT, and a null object
        /// travels as VT_EMPTY. The Optional attribute marks Index as omissible for COM callers.
        /// </summary>
        [DispId(18)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern bool ExecVariant([In(), Optional(), MarshalAs(UnmanagedType.Struct)] ref object Index);
        
        [DispId(19)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern bool GetPhysicalSizeVariant([MarshalAs(UnmanagedType.Struct)] ref object Width, [MarshalAs(UnmanagedType.Struct)] ref object Height);
        
        [DispId(20)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern bool GetMinimumSizeVariant([MarshalAs(UnmanagedType.Struct)] ref object Width, [MarshalAs(UnmanagedType.Struct)] ref object Height);
        
        /// <summary>
        /// Unlike GetBitDepth, this form has no count parameter. The list travels inside the
        /// VARIANT, which can hold an array that carries its own bounds.
        /// </summary>
        [DispId(21)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int GetBitDepthVariant([MarshalAs(UnmanagedType.Struct)] ref object List);
        
        [DispId(22)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern bool GetCapRangeVariant([In()] ScanCapabilityConstants CapNo, [MarshalAs(UnmanagedType.Struct)] ref object ConType);
        
        [DispId(23)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern bool IsCapSupportedVariant([In()] ScanCapabilityConstants CapNo, [MarshalAs(UnmanagedType.Struct)] ref object Value);
        
        [DispId(24)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int GetCapEnumVariant([In()] ScanCapabilityConstants CapNo, [MarshalAs(UnmanagedType.Struct)] ref object ConType, [MarshalAs(UnmanagedType.Struct)] ref object List, [MarshalAs(UnmanagedType.Struct)] ref object CurrentIndex, [MarshalAs(UnmanagedType.Struct)] ref object DefaultIndex);
        
        /// <summary>
        /// The file name is passed as a BSTR, and the call reports its outcome only through the
        /// bool result.
        /// </summary>
        [DispId(25)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern bool LoadTwain([In(), MarshalAs(UnmanagedType.BStr)] string FileName);
        
        [DispId(26)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern bool FreeTwain();
    }
    
    /// <summary> Wrapper class for the class ImageKit9Lib.VectorClass </summary>
    [ClassInterface(ClassInterfaceType.None)]
    [Guid("9AB5C19C-1673-44EE-B892-DFB5506DAF8B")]
    [ComImport()]
    public class VectorClass : IVector, Vector
    {
        
        /// <summary>
        /// The returned LONG_PTR arrives as a 64-bit long. Converting it with new IntPtr(value) in
        /// a 32-bit process throws OverflowException if the value exceeds the int range.
        /// </summary>
        [DispId(2)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: ComAliasName("ImageKit9Lib.LONG_PTR")]
        public virtual extern long CreateImage([In()] CreateVectImageConstants Type, int Width, int Height, int Xdpi, int Ydpi);
        
        /// <summary>
        /// For COM methods, bool parameters and results marshal as VARIANT_BOOL by default. The
        /// timeout is given in whole seconds as an int.
        /// </summary>
        [DispId(3)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern bool RasterToVector([In()] bool BlackOnWhite, short Tolerance, int TimeOutSeconds);
        
        /// <summary>
        /// The background channels are shorts, so values outside 0–255 compile, and nothing in this
        /// wrapper checks their range before the call.
        /// </summary>
        [DispId(4)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern bool VectorToRaster([In()] short BitCount, bool bDxfBlack, short BackRed, short BackGreen, short BackBlue);
    }
}
