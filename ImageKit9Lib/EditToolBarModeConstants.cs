/*
 * Three toolbar modes, implicitly 0 to 2, accepted by Edit0Class.ShowToolBar.
 */
namespace ImageKit9Lib
{
    using System.Runtime.InteropServices;

    [Guid("17FA8CDA-7FDB-423D-8914-A490D2267DF3")]
    public enum EditToolBarModeConstants
    {
        
        ikHide,
        
        ikRaster,
        
        ikVector,
    }
}
