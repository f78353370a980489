/*
 * Gives three blink speeds for COM callers, implicitly numbered 0, 1 and 2.
 */
namespace ImageKit9Lib
{
    using System.Runtime.InteropServices;

    [Guid("C9D4CCA0-2F12-4472-91FE-7DA8EE727CAE")]
    public enum BlinkSpeedConstants
    {
        
        ikSlow,
        
        ikMedium,
        
        ikFast,
    }
}
