/*
 * Mutable button holder for Click; the multicaster copies button back after raising.
 */
namespace AxEditLib
{
    public class _DfpText_ClickEvent
    {
        public _DfpText_ClickEvent(short button)
        {
            this.button = button;
        }

        public short button;
    }

}
