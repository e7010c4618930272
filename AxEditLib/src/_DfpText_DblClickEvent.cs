/*
 * Mutable button holder for DblClick; button is copied back to the caller after raising.
 */
namespace AxEditLib
{
    public class _DfpText_DblClickEvent
    {
        public _DfpText_DblClickEvent(short button)
        {
            this.button = button;
        }

        public short button;
    }

}
