namespace EditLib
{
    using System.Runtime.InteropServices;

    [ComVisible(false), TypeLibType(TypeLibTypeFlags.FHidden)]
    public delegate void _DfpDateTime_OLECompleteDragEventHandler([In, Out] ref int Effect);
}
