/*
 * Gives two printer unit modes for COM callers, implicitly numbered 0 and 1.
 */
namespace ImageKit9Lib
{
    using System.Runtime.InteropServices;

    [Guid("83FC64D3-BCA8-44C9-A245-BDCBD80ECB6B")]
    public enum DeviceUnitModeConstants
    {
        
        ikPrinterPixel,
        
        ikPrinterMM,
    }
}
