/*
 * Callback signature that takes an Effect code by reference, so a handler can change it.
 * ComVisible(false) hides it from COM.
 */
namespace EditLib
{
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _DfpDateTime_OLECompleteDragEventHandler([In, Out] ref int Effect);
}
