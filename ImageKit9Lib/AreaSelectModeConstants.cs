/*
 * Enumerates four area selection modes with explicit values 0 to 3, exposed to COM under the given
 * Guid.
 */
namespace ImageKit9Lib
{
    using System.Runtime.InteropServices;

    [Guid("D2EA89EB-9150-4861-A597-250743E74D3E")]
    public enum AreaSelectModeConstants
    {
        
        ikEffectMask = 0,
        
        ikEffectAll = 1,
        
        ikEffectPolygon = 2,
        
        ikEffectEllipse = 3,
    }
}
