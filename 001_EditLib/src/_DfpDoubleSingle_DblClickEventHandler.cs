namespace EditLib
{
    using System.Runtime.InteropServices;

    [TypeLibType(TypeLibTypeFlags.FHidden), ComVisible(false)]
    public delegate void _DfpDoubleSingle_DblClickEventHandler(ref short Button);
}
