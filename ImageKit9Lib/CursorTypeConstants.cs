/*
 * Lists eighteen cursor choices as a COM-visible enum. The values are implicit and follow
 * declaration order, from ikCursorARROW at 0 to ikCursorDefault at 17, so inserting a member
 * shifts every later value.
 */
namespace ImageKit9Lib
{
    using System.Runtime.InteropServices;

    [Guid("A9158053-A8E7-41F0-AD83-39658A66BBC1")]
    public enum CursorTypeConstants
    {
        
        ikCursorARROW,
        
        ikCursorAPPSTARTING,
        
        ikCursorCROSS,
        
        ikCursorHELP,
        
        ikCursorIBEAM,
        
        ikCursorICON,
        
        ikCursorNO,
        
        ikCursorSIZE,
        
        ikCursorSIZEALL,
        
        ikCursorSIZENESW,
        
        ikCursorSIZENS,
        
        ikCursorSIZENWSE,
        
        ikCursorSIZEWE,
        
        ikCursorUPARROW,
        
        ikCursorWAIT,
        
        ikCursorCustom,
        
        ikCursorNoShow,
        
        ikCursorDefault,
    }
}
