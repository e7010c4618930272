namespace EditLib
{
    using System.Runtime.InteropServices;

    [ComVisible(false), TypeLibType(TypeLibTypeFlags.FHidden)]
    public delegate void _DfpDoubleSingle_AdvanceEventHandler(short Direction, ref short AutoAdvance);
}
