/*
 * Callback signature with no parameters: it carries no data and returns nothing.
 */
namespace EditLib
{
    using System.Runtime.InteropServices;

    public delegate void _DfpDateTime_PopUpCloseEventHandler();
}
