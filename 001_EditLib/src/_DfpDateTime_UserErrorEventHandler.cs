namespace EditLib
{
    using System.Runtime.InteropServices;

    [ComVisible(false), TypeLibType(TypeLibTypeFlags.FHidden)]
    public delegate void _DfpDateTime_UserErrorEventHandler(short ErrorCode, ref short AutoBeep);
}
