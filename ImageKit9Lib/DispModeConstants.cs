/*
 * Defines six display modes whose numbers, 0 to 5, are fixed by explicit initializers and so
 * survive reordering.
 */
namespace ImageKit9Lib
{
    using System.Runtime.InteropServices;

    [Guid("1256DCC7-6A7E-4D3F-B639-57E37CF32213")]
    public enum DispModeConstants
    {
        
        ikClear = 0,
        
        ikScale = 1,
        
        ikStretch = 2,
        
        ikActualSize = 3,
        
        ikFitToWidth = 4,
        
        ikFitToHeight = 5,
    }
}
