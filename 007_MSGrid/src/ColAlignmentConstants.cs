/*
 * COM enum of column alignments, numbered left 0, right 1, center 2.
 */
using System;
using System.Runtime.InteropServices;

namespace MSGrid
{
    [Guid("8B722070-E607-11CD-A2D5-08002B336F60")]
    public enum ColAlignmentConstants
    {
        grdAlignCenter = 2,
        grdAlignLeft = 0,
        grdAlignRight = 1,
    }
}
