/*
 * Mirrors _DfpDoubleSingle.UserError: ErrorCode by value and AutoBeep writable. Hidden from COM.
 */
namespace EditLib
{
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _DfpDoubleSingle_UserErrorEventHandler(short ErrorCode, ref short AutoBeep);
}
