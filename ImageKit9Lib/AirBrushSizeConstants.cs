/*
 * Lists five air brush sizes as a COM-visible enum whose implicit values run from 0 to 4.
 */
namespace ImageKit9Lib
{
    using System.Runtime.InteropServices;

    [Guid("8EB5BABA-03A1-453D-BF8D-872FF8D2AD56")]
    public enum AirBrushSizeConstants
    {
        
        ikAirBrushSize1,
        
        ikAirBrushSize2,
        
        ikAirBrushSize3,
        
        ikAirBrushSize4,
        
        ikAirBrushSize5,
    }
}
