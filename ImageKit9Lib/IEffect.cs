/*
 * Declares the COM contract of the effect object as a dual interface, so besides its DispId each
 * method is also reached through its vtable slot in declaration order. That makes the order of the
 * members as binding as their ids. All 79 methods return bool, and their DispIds run from 2 to 80
 * without a gap. The first 46 take coordinates as single ints by reference with explicit counts,
 * and the last 33 repeat most of them with VARIANT arguments and no counts. Per-pixel work goes
 * through a short DibNo that StartDibAccess hands out and that the Get, Set and End calls take
 * back.
 */
namespace ImageKit9Lib
{
    using System.Runtime.InteropServices;

    /// <summary>
    /// The dual interface of the effect object. EffectClass implements it member for member, so
    /// the order and the DispIds here follow EffectClass and must change together with it.
    /// </summary>
    [ComImport, Guid("BDC73607-72ED-4F82-9A97-6235F71D2173"), TypeLibType((short) 0x10c0)]
    public interface IEffect
    {
        /// <summary>
        /// Only the addresses of x and y reach the component, so Points is the only length it
        /// receives. With Points set to 4, x and y should each begin a run of four ints.
        /// AntiAliasVariant at DispId 0x30 takes the same data as VARIANTs and sends no count.
        /// </summary>
        [DispId(2)]
        bool AntiAlias([In] ref int x, ref int y, int Points);
        /// <summary>
        /// Matrix is a third int passed by reference, and no argument here gives its length.
        /// CustomFilterVariant sends it as a VARIANT instead.
        /// </summary>
        [DispId(3)]
        bool CustomFilter([In] ref int x, ref int y, int Points, ref int Matrix, short Div, short Level, bool Red, bool Green, bool Blue);
        [DispId(4)]
        bool Emboss([In] ref int x, ref int y, int Points, short MskPattern, short Edge, short Level);
        [DispId(5)]
        bool Mosaic([In] ref int x, ref int y, int Points, int Width, int Height);
        [DispId(6)]
        bool Outline([In] ref int x, ref int y, int Points, short Plane, short Operator, short Level);
        /// <summary>
        /// RemoveNoise and RemoveNoiseVariant are the only effect methods that type an argument
        /// with an enum rather than a short.
        /// </summary>
        [DispId(7)]
        bool RemoveNoise([In] ref int x, ref int y, int Points, RemoveNoiseModeConstants Mode, short Level);
        [DispId(8)]
        bool Blur([In] ref int x, ref int y, int Points, short Level);
        [DispId(9)]
        bool Sharp([In] ref int x, ref int y, int Points, short Level);
        [DispId(10)]
        bool Chroma([In] ref int x, ref int y, int Points, int Level);
        [DispId(11)]
        bool RGBLevel([In] ref int x, ref int y, int Points, int Red, int Green, int Blue);
        [DispId(12)]
        bool RGBGamma([In] ref int x, ref int y, int Points, double Red, double Green, double Blue);
        [DispId(13)]
        bool RGBRev([In] ref int x, ref int y, int Points, bool Red, bool Green, bool Blue);
        [DispId(14)]
        bool YCCLevel([In] ref int x, ref int y, int Points, int Yb, int Cr, int Cb);
        [DispId(15)]
        bool YCCGamma([In] ref int x, ref int y, int Points, double Yb, double Cr, double Cb);
        [DispId(16)]
        bool YCCRev([In] ref int x, ref int y, int Points, bool Yb, bool Cr, bool Cb);
        /// <summary>
        /// ConvertColor takes no x, y or Points, and it has no Variant counterpart among ids 0x30
        /// to 80.
        /// </summary>
        [DispId(17)]
        bool ConvertColor([In] short PixelType, bool FixedPal, bool Dither, short Level);
        [DispId(18)]
        bool AutoSelectImage([In] ref int x, ref int y, int Points, short Red, short Green, short Blue, short Mode, short Level);
        /// <summary>
        /// Both handles are 64-bit longs under the LONG_PTR alias, but only Handle1 carries the In
        /// attribute. All the other arguments are plain values, so nothing comes back through them.
        /// </summary>
        [DispId(19)]
        bool LayerImage([In, ComAliasName("ImageKit9Lib.LONG_PTR")] long Handle1, [ComAliasName("ImageKit9Lib.LONG_PTR")] long Handle2, short Trans, bool TransColor, short TRed, short TGreen, short TBlue, short BRed, short BGreen, short BBlue, int x, int y, bool Clip);
        /// <summary>
        /// All fifteen arguments are passed by value, so the call reports back only through its
        /// bool result.
        /// </summary>
        [DispId(20)]
        bool PasteImage([In, ComAliasName("ImageKit9Lib.LONG_PTR")] long Handle, int Angle, bool TurnX, bool TurnY, short Trans, bool TransColor, short TransRed, short TransGreen, short TransBlue, short BackRed, short BackGreen, short BackBlue, int x, int y, bool Clip);
        [DispId(0x15)]
        bool SelectImage([In] ref int x, ref int y, int Points, short Red, short Green, short Blue);
        /// <summary>
        /// Text and FName are marshalled as BSTRs that the interop layer builds from the managed
        /// strings for the call. All sixteen arguments are by value.
        /// </summary>
        [DispId(0x16)]
        bool SetSecretImage([In, ComAliasName("ImageKit9Lib.LONG_PTR")] long Handle1, [ComAliasName("ImageKit9Lib.LONG_PTR")] long Handle2, [MarshalAs(UnmanagedType.BStr)] string Text, [MarshalAs(UnmanagedType.BStr)] string FName, short FSize, bool Bold, bool Italic, bool Underline, bool StrikeOut, short Direction, int Angle, int Level, int Left, int Top, int Right, int Bottom);
        /// <summary>
        /// CheckSecretImage takes the same handle pair as SetSecretImage plus a Level, and gives
        /// its outcome only through the bool result.
        /// </summary>
        [DispId(0x17)]
        bool CheckSecretImage([In, ComAliasName("ImageKit9Lib.LONG_PTR")] long Handle1, [ComAliasName("ImageKit9Lib.LONG_PTR")] long Handle2, int Level);
        /// <summary>
        /// Affine takes its four points as eight separate ints, Px1 and Py1 through Px4 and Py4,
        /// rather than the by-reference runs the region methods use. So it takes no count and has
        /// no Variant form.
        /// </summary>
        [DispId(0x18)]
        bool Affine([In] int Px1, int Py1, int Px2, int Py2, int Px3, int Py3, int Px4, int Py4);
        /// <summary>
        /// The two point pairs are Px11 to Py12 for the first and Px21 to Py22 for the second. They
        /// are followed by a Red, Green and Blue triple of shorts.
        /// </summary>
        [DispId(0x19)]
        bool Panorama([In, ComAliasName("ImageKit9Lib.LONG_PTR")] long Handle1, [ComAliasName("ImageKit9Lib.LONG_PTR")] long Handle2, short CutMode, int Px11, int Py11, int Px12, int Py12, int Px21, int Py21, int Px22, int Py22, short Red, short Green, short Blue);
        [DispId(0x1a)]
        bool Resize([In] int Width, int Height, bool Mode);
        [DispId(0x1b)]
        bool Rotation([In] int Angle, bool TurnX, bool TurnY, bool Mode, short Red, short Green, short Blue, bool Clip);
        /// <summary>
        /// SetGray is one of four methods that take no arguments at all, alongside CutRectImage,
        /// MakeRGBAImage and SplitRGBAImage.
        /// </summary>
        [DispId(0x1c)]
        bool SetGray();
        /// <summary>
        /// There are two by-reference runs with separate counts: Points for x and y, and spPoints
        /// for spx and spy. RGBSplineVariant at 0x41 drops both counts.
        /// </summary>
        [DispId(0x1d)]
        bool RGBSpline([In] ref int x, ref int y, int Points, ref int spx, ref int spy, int spPoints, bool Red, bool Green, bool Blue);
        /// <summary>
        /// DispId 30 is written in decimal between 0x1d and 0x1f, so the ids still run 29, 30, 31.
        /// The mix of hex and decimal does not break the sequence.
        /// </summary>
        [DispId(30)]
        bool YCCSpline([In] ref int x, ref int y, int Points, ref int spx, ref int spy, int spPoints, bool Yb, bool Cr, bool Cb);
        [DispId(0x1f)]
        bool Ripple([In] ref int x, ref int y, int Points, double Amp, double Wavelen, double Phase, bool BackColor, bool Reflect, short Red, short Green, short Blue);
        [DispId(0x20)]
        bool WhirlPinch([In] ref int x, ref int y, int Points, double Whirl, double Pinch, double Radius, short Red, short Green, short Blue);
        [DispId(0x21)]
        bool Waves([In] ref int x, ref int y, int Points, short Direction, short WaveType, int Period, int Amp, double Phase, short Edges, short Red, short Green, short Blue);
        [DispId(0x22)]
        bool OilPaint([In] ref int x, ref int y, int Points, short Mode, short MaskSize);
        [DispId(0x23)]
        bool Canvas([In] ref int x, ref int y, int Points, short Direction, short Depth);
        [DispId(0x24)]
        bool Lens([In] ref int x, ref int y, int Points, double Refract, bool BackColor, short Red, short Green, short Blue);
        [DispId(0x25)]
        bool MotionBlur([In] ref int x, ref int y, int Points, short Mode, short Length, int Angle);
        [DispId(0x26)]
        bool GlassTile([In] ref int x, ref int y, int Points, int xSize, int ySize);
        [DispId(0x27)]
        bool UnifyColor([In] ref int x, ref int y, int Points, short Red, short Green, short Blue, short Error);
        [DispId(40)]
        bool RedEyeRemoval([In] ref int x, ref int y, int Points, short Red, short Green, short Blue, short Error);
        /// <summary>
        /// DibNo is a ref short, so the component can write a number back into it. GetDibPixel,
        /// SetDibPixel and EndDibAccess then take that number by value, so those calls need a DibNo
        /// from here first. Here hDib is a 32-bit int, while StartDibAccessVariant declares it as a
        /// LONG_PTR long.
        /// </summary>
        [DispId(0x29)]
        bool StartDibAccess([In] int hDib, ref short DibNo);
        /// <summary>
        /// DibNo arrives by value, so after EndDibAccess the caller's variable still holds the old
        /// number.
        /// </summary>
        [DispId(0x2a)]
        bool EndDibAccess([In] short DibNo);
        /// <summary>
        /// PalNo, Red, Green and Blue are by reference so the component can fill them. Here x and y
        /// are single pixel coordinates passed by value, unlike the runs the region methods take.
        /// </summary>
        [DispId(0x2b)]
        bool GetDibPixel([In] short DibNo, int x, int y, ref short PalNo, ref short Red, ref short Green, ref short Blue);
        /// <summary>
        /// The argument list matches GetDibPixel, but every value goes in by value, so nothing
        /// comes back except the bool.
        /// </summary>
        [DispId(0x2c)]
        bool SetDibPixel([In] short DibNo, int x, int y, short PalNo, short Red, short Green, short Blue);
        [DispId(0x2d)]
        bool CutRectImage();
        [DispId(0x2e)]
        bool MakeRGBAImage();
        [DispId(0x2f)]
        bool SplitRGBAImage();
        /// <summary>
        /// Each Variant form passes x and y as VARIANTs by reference, so whatever the component
        /// stores in them replaces the caller's objects on return. No count is sent, so any length
        /// must travel inside the VARIANT itself. These ids do not follow the earlier ones at a
        /// fixed offset: AntiAlias at 2 pairs with 0x30 (48), while SelectImage at 0x15 (21) pairs
        /// with 0x40 (64).
        /// </summary>
        [DispId(0x30)]
        bool AntiAliasVariant([In, MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct)] ref object y);
        /// <summary>
        /// Matrix also becomes a VARIANT, while Div, Level and the three colour flags stay typed
        /// values.
        /// </summary>
        [DispId(0x31)]
        bool CustomFilterVariant([In, MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct)] ref object y, [MarshalAs(UnmanagedType.Struct)] ref object Matrix, short Div, short Level, bool Red, bool Green, bool Blue);
        [DispId(50)]
        bool EmbossVariant([In, MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct)] ref object y, short MskPattern, short Edge, short Level);
        [DispId(0x33)]
        bool MosaicVariant([In, MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct)] ref object y, int Width, int Height);
        [DispId(0x34)]
        bool OutlineVariant([In, MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct)] ref object y, short Plane, short Operator, short Level);
        [DispId(0x35)]
        bool RemoveNoiseVariant([In, MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct)] ref object y, RemoveNoiseModeConstants Mode, short Level);
        [DispId(0x36)]
        bool BlurVariant([In, MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct)] ref object y, short Level);
        [DispId(0x37)]
        bool SharpVariant([In, MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct)] ref object y, short Level);
        [DispId(0x38)]
        bool ChromaVariant([In, MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct)] ref object y, int Level);
        [DispId(0x39)]
        bool RGBLevelVariant([In, MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct)] ref object y, int Red, int Green, int Blue);
        [DispId(0x3a)]
        bool RGBGammaVariant([In, MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct)] ref object y, double Red, double Green, double Blue);
        [DispId(0x3b)]
        bool RGBRevVariant([In, MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct)] ref object y, bool Red, bool Green, bool Blue);
        [DispId(60)]
        bool YCCLevelVariant([In, MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct)] ref object y, int Yb, int Cr, int Cb);
        [DispId(0x3d)]
        bool YCCGammaVariant([In, MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct)] ref object y, double Yb, double Cr, double Cb);
        [DispId(0x3e)]
        bool YCCRevVariant([In, MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct)] ref object y, bool Yb, bool Cr, bool Cb);
        [DispId(0x3f)]
        bool AutoSelectImageVariant([In, MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct)] ref object y, short Red, short Green, short Blue, short Mode, short Level);
        [DispId(0x40)]
        bool SelectImageVariant([In, MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct)] ref object y, short Red, short Green, short Blue);
        /// <summary>
        /// spx and spy are VARIANTs like x and y, so neither Points nor spPoints has a counterpart
        /// here.
        /// </summary>
        [DispId(0x41)]
        bool RGBSplineVariant([In, MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct)] ref object y, [MarshalAs(UnmanagedType.Struct)] ref object spx, [MarshalAs(UnmanagedType.Struct)] ref object spy, bool Red, bool Green, bool Blue);
        [DispId(0x42)]
        bool YCCSplineVariant([In, MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct)] ref object y, [MarshalAs(UnmanagedType.Struct)] ref object spx, [MarshalAs(UnmanagedType.Struct)] ref object spy, bool Yb, bool Cr, bool Cb);
        [DispId(0x43)]
        bool RippleVariant([In, MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct)] ref object y, double Amp, double Wavelen, double Phase, bool BackColor, bool Reflect, short Red, short Green, short Blue);
        [DispId(0x44)]
        bool WhirlPinchVariant([In, MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct)] ref object y, double Whirl, double Pinch, double Radius, short Red, short Green, short Blue);
        [DispId(0x45)]
        bool WavesVariant([In, MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct)] ref object y, short Direction, short WaveType, int Period, int Amp, double Phase, short Edges, short Red, short Green, short Blue);
        [DispId(70)]
        bool OilPaintVariant([In, MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct)] ref object y, short Mode, short MaskSize);
        [DispId(0x47)]
        bool CanvasVariant([In, MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct)] ref object y, short Direction, short Depth);
        [DispId(0x48)]
        bool LensVariant([In, MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct)] ref object y, double Refract, bool BackColor, short Red, short Green, short Blue);
        [DispId(0x49)]
        bool MotionBlurVariant([In, MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct)] ref object y, short Mode, short Length, int Angle);
        [DispId(0x4a)]
        bool GlassTileVariant([In, MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct)] ref object y, int xSize, int ySize);
        [DispId(0x4b)]
        bool UnifyColorVariant([In, MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct)] ref object y, short Red, short Green, short Blue, short Error);
        [DispId(0x4c)]
        bool RedEyeRemovalVariant([In, MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct)] ref object y, short Red, short Green, short Blue, short Error);
        /// <summary>
        /// hDib is a 64-bit LONG_PTR here, and DibNo is a VARIANT by reference. The number
        /// therefore comes back as a boxed value that has to be converted to short before it is
        /// passed to the other DIB calls.
        /// </summary>
        [DispId(0x4d)]
        bool StartDibAccessVariant([In, ComAliasName("ImageKit9Lib.LONG_PTR")] long hDib, [MarshalAs(UnmanagedType.Struct)] ref object DibNo);
        /// <summary>
        /// EndDibAccessVariant has the same parameter list as EndDibAccess and differs only in its
        /// DispId, 0x4e against 0x2a.
        /// </summary>
        [DispId(0x4e)]
        bool EndDibAccessVariant([In] short DibNo);
        /// <summary>
        /// Only the four results become VARIANTs; DibNo, x and y stay typed values passed by value.
        /// </summary>
        [DispId(0x4f)]
        bool GetDibPixelVariant([In] short DibNo, int x, int y, [MarshalAs(UnmanagedType.Struct)] ref object PalNo, [MarshalAs(UnmanagedType.Struct)] ref object Red, [MarshalAs(UnmanagedType.Struct)] ref object Green, [MarshalAs(UnmanagedType.Struct)] ref object Blue);
        /// <summary>
        /// SetDibPixelVariant matches SetDibPixel argument for argument and differs only in its
        /// DispId, 80 against 0x2c.
        /// </summary>
        [DispId(80)]
        bool SetDibPixelVariant([In] short DibNo, int x, int y, short PalNo, short Red, short Green, short Blue);
    }
}
