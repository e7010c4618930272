/*
 * Mirrors _DfpDoubleSingle.KeyUp: KeyCode is writable but Shift is passed by value. Hidden from
 * COM.
 */
namespace EditLib
{
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _DfpDoubleSingle_KeyUpEventHandler(ref short KeyCode, short Shift);
}
