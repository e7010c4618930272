/*
 * Mirrors _DfpDoubleSingle.InvalidData; NextWnd is a 32-bit int passed by reference.
 */
namespace EditLib
{
    using System.Runtime.InteropServices;

    public delegate void _DfpDoubleSingle_InvalidDataEventHandler(ref int NextWnd);
}
