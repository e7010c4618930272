/*
 * Mirrors _DfpDoubleSingle.OLEGiveFeedback; both Effect and DefaultCursors are writable by the
 * handler.
 */
namespace EditLib
{
    using System.Runtime.InteropServices;

    public delegate void _DfpDoubleSingle_OLEGiveFeedbackEventHandler([In, Out] ref int Effect, [In, Out] ref bool DefaultCursors);
}
