/*
 * Defines three appearance choices with explicit values 0, 1 and 2 for COM callers.
 */
namespace ImageKit9Lib
{
    using System.Runtime.InteropServices;

    [Guid("B7FCB0C5-9DBF-4F0B-8AC7-A094461F7249")]
    public enum AppearanceConstants
    {
        
        ikFlat = 0,
        
        ikLowered = 1,
        
        ikRaised = 2,
    }
}
