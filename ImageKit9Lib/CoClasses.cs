namespace ImageKit9Lib
{
    using System.Runtime.InteropServices;

    // Each coclass is reached through an interface of its own name. It carries the GUID of the
    // default interface it derives from, and CoClass names the class that `new` creates.

    [ComImport, Guid("EDFF115B-4B46-4A57-BD90-D5BEB45147FE"), CoClass(typeof(ImageKitClass))]
    public interface ImageKit : IImageKit, _IImageKitEvents_Event
    {
    }

    [ComImport, Guid("0ED92160-29B1-487B-B10A-6454054741CC"), CoClass(typeof(File0Class))]
    public interface File0 : IFile0
    {
    }

    [ComImport, Guid("061DA7E5-53AE-454C-9541-E4FEF89FFACE"), CoClass(typeof(Edit0Class))]
    public interface Edit0 : IEdit0
    {
    }

    [ComImport, Guid("13B58DEC-853C-4778-A341-864207650936"), CoClass(typeof(PrintDrawClass))]
    public interface PrintDraw : IPrintDraw
    {
    }

    [ComImport, Guid("ADC0BD43-BE9A-413C-82AC-78253BC2E731"), CoClass(typeof(ScanClass))]
    public interface Scan : IScan
    {
    }

    [ComImport, Guid("A91660E6-F0B7-43D6-A549-7107899E894A"), CoClass(typeof(VectorClass))]
    public interface Vector : IVector
    {
    }

    [ComImport, Guid("BDC73607-72ED-4F82-9A97-6235F71D2173"), CoClass(typeof(EffectClass))]
    public interface Effect : IEffect
    {
    }

    [ComImport, Guid("A3386EB2-68F3-45BA-980E-34E5E7C42C9E"), CoClass(typeof(MagnifierClass))]
    public interface Magnifier : IMagnifier
    {
    }

    [ComImport, Guid("B3FBDCC1-4B78-48D1-ABEA-A88F358A106A"), CoClass(typeof(PanWindowClass))]
    public interface PanWindow : IPanWindow
    {
    }
}
