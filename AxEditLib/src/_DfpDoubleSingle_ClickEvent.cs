/*
 * Carries Click's button value, which returns to the caller after handlers run.
 */
namespace AxEditLib
{
    public class _DfpDoubleSingle_ClickEvent
    {
        public short button;

        public _DfpDoubleSingle_ClickEvent(short button)
        {
            this.button = button;
        }
    }
}
