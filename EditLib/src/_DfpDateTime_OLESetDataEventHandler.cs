/*
 * Callback signature that passes a data object and a short DataFormat, both by reference in and
 * out.
 */
namespace EditLib
{
    using System.Runtime.InteropServices;

    public delegate void _DfpDateTime_OLESetDataEventHandler([In, Out, MarshalAs(UnmanagedType.Interface)] ref fpDataObject Data, [In, Out] ref short DataFormat);
}
