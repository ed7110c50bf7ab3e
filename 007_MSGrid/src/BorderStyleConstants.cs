/*
 * COM enum of border styles the grid's BorderStyle property accepts.
 */
using System;
using System.Runtime.InteropServices;

namespace MSGrid
{
    [Guid("ED77EA7B-7A32-101B-B22E-00AA0037B2FC")]
    public enum BorderStyleConstants
    {
        grdNone = 0,
        grdFixedSingle = 1,
    }
}
