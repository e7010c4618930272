/*
 * Mirrors _DfpDoubleSingle.DblClick, with Button passed by reference so the handler can change it.
 */
namespace EditLib
{
    using System.Runtime.InteropServices;

    public delegate void _DfpDoubleSingle_DblClickEventHandler(ref short Button);
}
