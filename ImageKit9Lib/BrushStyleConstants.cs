/*
 * Lists eight brush styles for COM interop, implicitly numbered 0 to 7 in declaration order, so
 * ikBrushNull is 0 and ikBrushSolid is 1.
 */
namespace ImageKit9Lib
{
    using System.Runtime.InteropServices;

    [Guid("19A6EFBD-FB52-458A-989A-FE0C5C4A8633")]
    public enum BrushStyleConstants
    {
        
        ikBrushNull,
        
        ikBrushSolid,
        
        ikBrushHatchBdiagonal,
        
        ikBrushHatchCross,
        
        ikBrushHatchDiagcross,
        
        ikBrushHatchFdiagonal,
        
        ikBrushHatchHorizontal,
        
        ikBrushHatchVertical,
    }
}
