/*
 * Mirrors _DfpDoubleSingle.OLESetData. The data object and the DataFormat short both pass by
 * reference in and out. Hidden from COM.
 */
namespace EditLib
{
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _DfpDoubleSingle_OLESetDataEventHandler([In, Out, MarshalAs(UnmanagedType.Interface)] ref fpDataObject Data, [In, Out] ref short DataFormat);
}
