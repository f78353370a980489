/*
 * Enumerates five vector output kinds for COM, implicitly valued 0 to 4 in declaration order.
 */
namespace ImageKit9Lib
{
    using System.Runtime.InteropServices;

    [Guid("82A8BED2-006B-4BA8-B9F7-101D8DB754FB")]
    public enum CreateVectImageConstants
    {
        
        ikCreateWMF,
        
        ikCreateEMF,
        
        ikCreateDXF,
        
        ikCreateSVG,
        
        ikCreateSXF,
    }
}
