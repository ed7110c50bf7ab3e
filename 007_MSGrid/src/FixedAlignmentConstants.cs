/*
 * Values for FixedAlignment: left 0, right 1, center 2, as in ColAlignmentConstants.
 */
using System;
using System.Runtime.InteropServices;

namespace MSGrid
{
    [Guid("AC8C46B0-E612-11CD-A2D5-08002B336F60")]
    public enum FixedAlignmentConstants
    {
        grdAlignCenter = 2,
        grdAlignLeft = 0,
        grdAlignRight = 1,
    }
}
