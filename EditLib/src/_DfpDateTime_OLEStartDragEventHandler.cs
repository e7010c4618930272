/*
 * Callback signature in which the handler may replace the data object or change the AllowedEffects
 * value.
 */
namespace EditLib
{
    using System.Runtime.InteropServices;

    public delegate void _DfpDateTime_OLEStartDragEventHandler([In, Out, MarshalAs(UnmanagedType.Interface)] ref fpDataObject Data, [In, Out] ref int AllowedEffects);
}
