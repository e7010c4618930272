/*
 * Mirrors _DfpDoubleSingle.OLECompleteDrag; Effect is marshaled in and out by reference.
 */
namespace EditLib
{
    using System.Runtime.InteropServices;

    public delegate void _DfpDoubleSingle_OLECompleteDragEventHandler([In, Out] ref int Effect);
}
