/*
 * Mirrors _DfpDoubleSingle.OLEDragOver: the drop arguments plus a State short, all seven by
 * reference in and out. Hidden from COM.
 */
namespace EditLib
{
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _DfpDoubleSingle_OLEDragOverEventHandler([In, Out, MarshalAs(UnmanagedType.Interface)] ref fpDataObject Data, [In, Out] ref int Effect, [In, Out] ref short Button, [In, Out] ref short Shift, [In, Out] ref float X, [In, Out] ref float Y, [In, Out] ref short State);
}
