/*
 * Mirrors _DfpDoubleSingle.ButtonHit; both Button and NewIndex are writable shorts. Hidden from
 * COM.
 */
namespace EditLib
{
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _DfpDoubleSingle_ButtonHitEventHandler(ref short Button, ref short NewIndex);
}
