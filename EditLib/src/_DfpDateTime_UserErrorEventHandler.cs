/*
 * Callback signature with ErrorCode passed by value and AutoBeep writable by reference. Hidden
 * from COM.
 */
namespace EditLib
{
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _DfpDateTime_UserErrorEventHandler(short ErrorCode, ref short AutoBeep);
}
