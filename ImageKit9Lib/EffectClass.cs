/*
 * Exposes a native COM image-effects object to .NET code. Every member is an extern declaration
 * with no managed body, so each call goes through the runtime's COM interop to the object created
 * from the class GUID, and the result comes back as a bool. Every member that takes ref int x and
 * y coordinates or a DibNo also has a twin with a Variant suffix, which passes those values as
 * VARIANTs instead. Pixel access works as a session on the native side: StartDibAccess writes back
 * a DibNo, GetDibPixel and SetDibPixel take that number, and EndDibAccess closes the session.
 */
namespace ImageKit9Lib
{
    using System;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Because of ComImport and this Guid, constructing EffectClass makes the runtime create the
    /// COM object registered under this CLSID; if no such class is registered, the constructor
    /// throws a COMException. ClassInterfaceType.None stops a class interface from being generated,
    /// so COM clients reach these members only through IEffect and Effect.
    /// </summary>
    [ComImport, Guid("5F1B4A4E-78F9-40A5-962D-790189939D03"), ClassInterface(ClassInterfaceType.None)]
    public class EffectClass : IEffect, Effect
    {
        /// <summary>
        /// The dispatch ids run in sequence, one per member in declaration order, from 2 here up to
        /// 80 on SetDibPixelVariant. Hex and decimal forms name the same numbers, so 0x15 is 21 and
        /// follows 20 on PasteImage. Late-bound callers depend on these ids, so an id must not
        /// change when members are edited. Passing x and y by ref gives the native code their
        /// addresses rather than copies of their values.
        /// </summary>
        [DispId(2)]
        public virtual extern bool AntiAlias([In] ref int x, ref int y, int Points);
        /// <summary>
        /// Matrix is also passed by ref, so the native side receives its address together with
        /// those of x and y. In COM interop a bool is marshaled as VARIANT_BOOL by default, and the
        /// same holds for every bool parameter in this class.
        /// </summary>
        [DispId(3)]
        public virtual extern bool CustomFilter([In] ref int x, ref int y, int Points, ref int Matrix, short Div, short Level, bool Red, bool Green, bool Blue);
        [DispId(4)]
        public virtual extern bool Emboss([In] ref int x, ref int y, int Points, short MskPattern, short Edge, short Level);
        [DispId(5)]
        public virtual extern bool Mosaic([In] ref int x, ref int y, int Points, int Width, int Height);
        [DispId(6)]
        public virtual extern bool Outline([In] ref int x, ref int y, int Points, short Plane, short Operator, short Level);
        /// <summary>
        /// Mode is typed as the RemoveNoiseModeConstants enum rather than a short, so callers pass
        /// a named constant of that enum.
        /// </summary>
        [DispId(7)]
        public virtual extern bool RemoveNoise([In] ref int x, ref int y, int Points, RemoveNoiseModeConstants Mode, short Level);
        [DispId(8)]
        public virtual extern bool Blur([In] ref int x, ref int y, int Points, short Level);
        [DispId(9)]
        public virtual extern bool Sharp([In] ref int x, ref int y, int Points, short Level);
        [DispId(10)]
        public virtual extern bool Chroma([In] ref int x, ref int y, int Points, int Level);
        [DispId(11)]
        public virtual extern bool RGBLevel([In] ref int x, ref int y, int Points, int Red, int Green, int Blue);
        [DispId(12)]
        public virtual extern bool RGBGamma([In] ref int x, ref int y, int Points, double Red, double Green, double Blue);
        [DispId(13)]
        public virtual extern bool RGBRev([In] ref int x, ref int y, int Points, bool Red, bool Green, bool Blue);
        [DispId(14)]
        public virtual extern bool YCCLevel([In] ref int x, ref int y, int Points, int Yb, int Cr, int Cb);
        [DispId(15)]
        public virtual extern bool YCCGamma([In] ref int x, ref int y, int Points, double Yb, double Cr, double Cb);
        [DispId(16)]
        public virtual extern bool YCCRev([In] ref int x, ref int y, int Points, bool Yb, bool Cr, bool Cb);
        /// <summary>
        /// ConvertColor takes no coordinate arguments, unlike the members just before it.
        /// </summary>
        [DispId(17)]
        public virtual extern bool ConvertColor([In] short PixelType, bool FixedPal, bool Dither, short Level);
        [DispId(18)]
        public virtual extern bool AutoSelectImage([In] ref int x, ref int y, int Points, short Red, short Green, short Blue, short Mode, short Level);
        /// <summary>
        /// ComAliasName records the type-library alias LONG_PTR, but on the managed side the
        /// handles are C# long values, which are always 64-bit. Trans and the colour values are
        /// shorts, and x, y are plain ints here, not ref.
        /// </summary>
        [DispId(19)]
        public virtual extern bool LayerImage([In, ComAliasName("ImageKit9Lib.LONG_PTR")] long Handle1, [ComAliasName("ImageKit9Lib.LONG_PTR")] long Handle2, short Trans, bool TransColor, short TRed, short TGreen, short TBlue, short BRed, short BGreen, short BBlue, int x, int y, bool Clip);
        /// <summary>
        /// PasteImage takes a single LONG_PTR handle. It takes its colours as separate short
        /// arguments, for example TransRed, TransGreen and TransBlue.
        /// </summary>
        [DispId(20)]
        public virtual extern bool PasteImage([In, ComAliasName("ImageKit9Lib.LONG_PTR")] long Handle, int Angle, bool TurnX, bool TurnY, short Trans, bool TransColor, short TransRed, short TransGreen, short TransBlue, short BackRed, short BackGreen, short BackBlue, int x, int y, bool Clip);
        [DispId(0x15)]
        public virtual extern bool SelectImage([In] ref int x, ref int y, int Points, short Red, short Green, short Blue);
        /// <summary>
        /// Text and FName are marshaled as BSTRs, so a null string reaches the native side as a
        /// null BSTR. The remaining values are passed by value.
        /// </summary>
        [DispId(0x16)]
        public virtual extern bool SetSecretImage([In, ComAliasName("ImageKit9Lib.LONG_PTR")] long Handle1, [ComAliasName("ImageKit9Lib.LONG_PTR")] long Handle2, [MarshalAs(UnmanagedType.BStr)] string Text, [MarshalAs(UnmanagedType.BStr)] string FName, short FSize, bool Bold, bool Italic, bool Underline, bool StrikeOut, short Direction, int Angle, int Level, int Left, int Top, int Right, int Bottom);
        /// <summary>
        /// CheckSecretImage takes the same two LONG_PTR handles as SetSecretImage, plus an int
        /// Level.
        /// </summary>
        [DispId(0x17)]
        public virtual extern bool CheckSecretImage([In, ComAliasName("ImageKit9Lib.LONG_PTR")] long Handle1, [ComAliasName("ImageKit9Lib.LONG_PTR")] long Handle2, int Level);
        /// <summary>
        /// Affine takes its eight corner values by value as four x/y pairs, with no Points count.
        /// </summary>
        [DispId(0x18)]
        public virtual extern bool Affine([In] int Px1, int Py1, int Px2, int Py2, int Px3, int Py3, int Px4, int Py4);
        /// <summary>
        /// Panorama takes two LONG_PTR handles and four point pairs, numbered by image and point:
        /// Px11 to Py12 go with the first image and Px21 to Py22 with the second.
        /// </summary>
        [DispId(0x19)]
        public virtual extern bool Panorama([In, ComAliasName("ImageKit9Lib.LONG_PTR")] long Handle1, [ComAliasName("ImageKit9Lib.LONG_PTR")] long Handle2, short CutMode, int Px11, int Py11, int Px12, int Py12, int Px21, int Py21, int Px22, int Py22, short Red, short Green, short Blue);
        [DispId(0x1a)]
        public virtual extern bool Resize([In] int Width, int Height, bool Mode);
        [DispId(0x1b)]
        public virtual extern bool Rotation([In] int Angle, bool TurnX, bool TurnY, bool Mode, short Red, short Green, short Blue, bool Clip);
        /// <summary>
        /// SetGray is the only member in this class that takes no parameters at all, apart from
        /// CutRectImage, MakeRGBAImage and SplitRGBAImage.
        /// </summary>
        [DispId(0x1c)]
        public virtual extern bool SetGray();
        /// <summary>
        /// RGBSpline takes a second coordinate run, spx and spy, with its own count spPoints,
        /// alongside the x, y and Points region arguments.
        /// </summary>
        [DispId(0x1d)]
        public virtual extern bool RGBSpline([In] ref int x, ref int y, int Points, ref int spx, ref int spy, int spPoints, bool Red, bool Green, bool Blue);
        [DispId(30)]
        public virtual extern bool YCCSpline([In] ref int x, ref int y, int Points, ref int spx, ref int spy, int spPoints, bool Yb, bool Cr, bool Cb);
        [DispId(0x1f)]
        public virtual extern bool Ripple([In] ref int x, ref int y, int Points, double Amp, double Wavelen, double Phase, bool BackColor, bool Reflect, short Red, short Green, short Blue);
        [DispId(0x20)]
        public virtual extern bool WhirlPinch([In] ref int x, ref int y, int Points, double Whirl, double Pinch, double Radius, short Red, short Green, short Blue);
        [DispId(0x21)]
        public virtual extern bool Waves([In] ref int x, ref int y, int Points, short Direction, short WaveType, int Period, int Amp, double Phase, short Edges, short Red, short Green, short Blue);
        [DispId(0x22)]
        public virtual extern bool OilPaint([In] ref int x, ref int y, int Points, short Mode, short MaskSize);
        [DispId(0x23)]
        public virtual extern bool Canvas([In] ref int x, ref int y, int Points, short Direction, short Depth);
        [DispId(0x24)]
        public virtual extern bool Lens([In] ref int x, ref int y, int Points, double Refract, bool BackColor, short Red, short Green, short Blue);
        [DispId(0x25)]
        public virtual extern bool MotionBlur([In] ref int x, ref int y, int Points, short Mode, short Length, int Angle);
        [DispId(0x26)]
        public virtual extern bool GlassTile([In] ref int x, ref int y, int Points, int xSize, int ySize);
        [DispId(0x27)]
        public virtual extern bool UnifyColor([In] ref int x, ref int y, int Points, short Red, short Green, short Blue, short Error);
        [DispId(40)]
        public virtual extern bool RedEyeRemoval([In] ref int x, ref int y, int Points, short Red, short Green, short Blue, short Error);
        /// <summary>
        /// hDib is a 32-bit int here, while StartDibAccessVariant takes it as a 64-bit LONG_PTR
        /// long. The session number comes back through the ref short DibNo, and GetDibPixel,
        /// SetDibPixel and EndDibAccess take that number afterwards.
        /// </summary>
        [DispId(0x29)]
        public virtual extern bool StartDibAccess([In] int hDib, ref short DibNo);
        /// <summary>
        /// EndDibAccess takes the DibNo written by StartDibAccess. It ends the session that the
        /// pixel calls run under.
        /// </summary>
        [DispId(0x2a)]
        public virtual extern bool EndDibAccess([In] short DibNo);
        /// <summary>
        /// GetDibPixel returns its results through the ref shorts PalNo, Red, Green and Blue; the
        /// caller's variables are what receive the pixel's values.
        /// </summary>
        [DispId(0x2b)]
        public virtual extern bool GetDibPixel([In] short DibNo, int x, int y, ref short PalNo, ref short Red, ref short Green, ref short Blue);
        /// <summary>
        /// SetDibPixel mirrors GetDibPixel, but takes PalNo and the three colour values by value.
        /// </summary>
        [DispId(0x2c)]
        public virtual extern bool SetDibPixel([In] short DibNo, int x, int y, short PalNo, short Red, short Green, short Blue);
        [DispId(0x2d)]
        public virtual extern bool CutRectImage();
        [DispId(0x2e)]
        public virtual extern bool MakeRGBAImage();
        [DispId(0x2f)]
        public virtual extern bool SplitRGBAImage();
        /// <summary>
        /// MarshalAs(UnmanagedType.Struct) on an object parameter marshals it as a VARIANT. Because
        /// the parameter is ref, the native side can also write a new VARIANT back into the
        /// caller's variable. Unlike AntiAlias, this method has no Points argument, so any count
        /// has to travel inside the VARIANTs themselves. The same marshaling applies to every
        /// Variant member below.
        /// </summary>
        [DispId(0x30)]
        public virtual extern bool AntiAliasVariant([In, MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct)] ref object y);
        /// <summary>
        /// Matrix goes as a VARIANT here as well, while Div, Level and the channel flags keep the
        /// same types as in CustomFilter.
        /// </summary>
        [DispId(0x31)]
        public virtual extern bool CustomFilterVariant([In, MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct)] ref object y, [MarshalAs(UnmanagedType.Struct)] ref object Matrix, short Div, short Level, bool Red, bool Green, bool Blue);
        [DispId(50)]
        public virtual extern bool EmbossVariant([In, MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct)] ref object y, short MskPattern, short Edge, short Level);
        [DispId(0x33)]
        public virtual extern bool MosaicVariant([In, MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct)] ref object y, int Width, int Height);
        [DispId(0x34)]
        public virtual extern bool OutlineVariant([In, MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct)] ref object y, short Plane, short Operator, short Level);
        [DispId(0x35)]
        public virtual extern bool RemoveNoiseVariant([In, MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct)] ref object y, RemoveNoiseModeConstants Mode, short Level);
        [DispId(0x36)]
        public virtual extern bool BlurVariant([In, MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct)] ref object y, short Level);
        [DispId(0x37)]
        public virtual extern bool SharpVariant([In, MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct)] ref object y, short Level);
        [DispId(0x38)]
        public virtual extern bool ChromaVariant([In, MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct)] ref object y, int Level);
        [DispId(0x39)]
        public virtual extern bool RGBLevelVariant([In, MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct)] ref object y, int Red, int Green, int Blue);
        [DispId(0x3a)]
        public virtual extern bool RGBGammaVariant([In, MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct)] ref object y, double Red, double Green, double Blue);
        [DispId(0x3b)]
        public virtual extern bool RGBRevVariant([In, MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct)] ref object y, bool Red, bool Green, bool Blue);
        [DispId(60)]
        public virtual extern bool YCCLevelVariant([In, MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct)] ref object y, int Yb, int Cr, int Cb);
        [DispId(0x3d)]
        public virtual extern bool YCCGammaVariant([In, MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct)] ref object y, double Yb, double Cr, double Cb);
        [DispId(0x3e)]
        public virtual extern bool YCCRevVariant([In, MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct)] ref object y, bool Yb, bool Cr, bool Cb);
        [DispId(0x3f)]
        public virtual extern bool AutoSelectImageVariant([In, MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct)] ref object y, short Red, short Green, short Blue, short Mode, short Level);
        [DispId(0x40)]
        public virtual extern bool SelectImageVariant([In, MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct)] ref object y, short Red, short Green, short Blue);
        /// <summary>
        /// RGBSplineVariant passes both coordinate runs, x/y and spx/spy, as VARIANTs, and drops
        /// both the Points and spPoints counts.
        /// </summary>
        [DispId(0x41)]
        public virtual extern bool RGBSplineVariant([In, MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct)] ref object y, [MarshalAs(UnmanagedType.Struct)] ref object spx, [MarshalAs(UnmanagedType.Struct)] ref object spy, bool Red, bool Green, bool Blue);
        [DispId(0x42)]
        public virtual extern bool YCCSplineVariant([In, MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct)] ref object y, [MarshalAs(UnmanagedType.Struct)] ref object spx, [MarshalAs(UnmanagedType.Struct)] ref object spy, bool Yb, bool Cr, bool Cb);
        [DispId(0x43)]
        public virtual extern bool RippleVariant([In, MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct)] ref object y, double Amp, double Wavelen, double Phase, bool BackColor, bool Reflect, short Red, short Green, short Blue);
        [DispId(0x44)]
        public virtual extern bool WhirlPinchVariant([In, MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct)] ref object y, double Whirl, double Pinch, double Radius, short Red, short Green, short Blue);
        [DispId(0x45)]
        public virtual extern bool WavesVariant([In, MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct)] ref object y, short Direction, short WaveType, int Period, int Amp, double Phase, short Edges, short Red, short Green, short Blue);
        [DispId(70)]
        public virtual extern bool OilPaintVariant([In, MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct)] ref object y, short Mode, short MaskSize);
        [DispId(0x47)]
        public virtual extern bool CanvasVariant([In, MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct)] ref object y, short Direction, short Depth);
        [DispId(0x48)]
        public virtual extern bool LensVariant([In, MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct)] ref object y, double Refract, bool BackColor, short Red, short Green, short Blue);
        [DispId(0x49)]
        public virtual extern bool MotionBlurVariant([In, MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct)] ref object y, short Mode, short Length, int Angle);
        [DispId(0x4a)]
        public virtual extern bool GlassTileVariant([In, MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct)] ref object y, int xSize, int ySize);
        [DispId(0x4b)]
        public virtual extern bool UnifyColorVariant([In, MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct)] ref object y, short Red, short Green, short Blue, short Error);
        [DispId(0x4c)]
        public virtual extern bool RedEyeRemovalVariant([In, MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct)] ref object y, short Red, short Green, short Blue, short Error);
        /// <summary>
        /// The session number comes back inside the VARIANT DibNo. EndDibAccessVariant,
        /// GetDibPixelVariant and SetDibPixelVariant all take DibNo as a plain short, so the caller
        /// must convert the returned value before passing it on.
        /// </summary>
        [DispId(0x4d)]
        public virtual extern bool StartDibAccessVariant([In, ComAliasName("ImageKit9Lib.LONG_PTR")] long hDib, [MarshalAs(UnmanagedType.Struct)] ref object DibNo);
        [DispId(0x4e)]
        public virtual extern bool EndDibAccessVariant([In] short DibNo);
        /// <summary>
        /// GetDibPixelVariant returns PalNo and the three colours as VARIANTs, rather than the ref
        /// shorts that GetDibPixel uses.
        /// </summary>
        [DispId(0x4f)]
        public virtual extern bool GetDibPixelVariant([In] short DibNo, int x, int y, [MarshalAs(UnmanagedType.Struct)] ref object PalNo, [MarshalAs(UnmanagedType.Struct)] ref object Red, [MarshalAs(UnmanagedType.Struct)] ref object Green, [MarshalAs(UnmanagedType.Struct)] ref object Blue);
        /// <summary>
        /// SetDibPixelVariant, at dispatch id 80, takes the same parameter types as SetDibPixel: a
        /// short DibNo, int coordinates and short colour values, all by value.
        /// </summary>
        [DispId(80)]
        public virtual extern bool SetDibPixelVariant([In] short DibNo, int x, int y, short PalNo, short Red, short Green, short Blue);
    }
}
