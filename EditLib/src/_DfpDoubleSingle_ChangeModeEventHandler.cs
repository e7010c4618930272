/*
 * Mirrors _DfpDoubleSingle.ChangeMode, passing EditMode by reference so a handler can alter it.
 * Hidden from COM.
 */
namespace EditLib
{
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _DfpDoubleSingle_ChangeModeEventHandler(ref short EditMode);
}
