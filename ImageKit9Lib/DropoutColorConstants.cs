/*
 * Enumerates five dropout color options for COM. The values are implicit, so ikDropoutColorNone is
 * 3, not 0.
 */
namespace ImageKit9Lib
{
    using System;
    using System.Runtime.InteropServices;

    [Guid("9409B376-5832-4369-AE5A-20CB58133497")]
    public enum DropoutColorConstants
    {
        
        ikDropoutColorRed,
        
        ikDropoutColorGreen,
        
        ikDropoutColorBlue,
        
        ikDropoutColorNone,
        
        ikDropoutColorWhite,
    }
}
