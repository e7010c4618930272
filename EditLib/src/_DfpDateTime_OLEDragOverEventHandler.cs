/*
 * Drag-over callback signature: the same arguments as the drop callback plus a State short, all
 * seven marshaled in and out by reference.
 */
namespace EditLib
{
    using System.Runtime.InteropServices;

    public delegate void _DfpDateTime_OLEDragOverEventHandler([In, Out, MarshalAs(UnmanagedType.Interface)] ref fpDataObject Data, [In, Out] ref int Effect, [In, Out] ref short Button, [In, Out] ref short Shift, [In, Out] ref float X, [In, Out] ref float Y, [In, Out] ref short State);
}
