/*
 * COM enum for the grid's FillStyle property: single or repeat.
 */
using System;
using System.Runtime.InteropServices;

namespace MSGrid
{
    [Guid("9FB744E0-771E-101B-B22E-00AA0037B2FC")]
    public enum FillStyleConstants
    {
        grdSingle = 0,
        grdRepeat = 1,
    }
}
