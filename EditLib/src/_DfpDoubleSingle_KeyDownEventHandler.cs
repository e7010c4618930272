/*
 * Mirrors _DfpDoubleSingle.KeyDown; the handler can write to both KeyCode and Shift.
 */
namespace EditLib
{
    using System.Runtime.InteropServices;

    public delegate void _DfpDoubleSingle_KeyDownEventHandler(ref short KeyCode, ref short Shift);
}
