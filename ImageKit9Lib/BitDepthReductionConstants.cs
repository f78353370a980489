/*
 * Names five bit depth reduction methods as a COM enum. The values are implicit, 0 to 4 in
 * declaration order, so reordering the members changes the numbers callers send.
 */
namespace ImageKit9Lib
{
    using System.Runtime.InteropServices;

    [Guid("BABE1638-88A7-4FB4-8451-AC0EFCF070C5")]
    public enum BitDepthReductionConstants
    {
        
        ikBitDepthReductionThreshold,
        
        ikBitDepthReductionHalfTone,
        
        ikBitDepthReductionCustomHalfTone,
        
        ikBitDepthReductionDiffusion,
        
        ikBitDepthReductionDynamicThreshold,
    }
}
