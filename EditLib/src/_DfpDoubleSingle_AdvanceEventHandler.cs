/*
 * Same parameters as _DfpDoubleSingle.Advance: Direction is read-only and AutoAdvance is writable.
 * Hidden from COM.
 */
namespace EditLib
{
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _DfpDoubleSingle_AdvanceEventHandler(short Direction, ref short AutoAdvance);
}
