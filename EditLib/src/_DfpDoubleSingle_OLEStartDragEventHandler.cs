/*
 * Mirrors _DfpDoubleSingle.OLEStartDrag. The handler may replace Data or change AllowedEffects.
 * Hidden from COM.
 */
namespace EditLib
{
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _DfpDoubleSingle_OLEStartDragEventHandler([In, Out, MarshalAs(UnmanagedType.Interface)] ref fpDataObject Data, [In, Out] ref int AllowedEffects);
}
