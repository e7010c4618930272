/*
 * Carries DblClick's button value, which returns to the caller after handlers run.
 */
namespace AxEditLib
{
    public class _DfpDoubleSingle_DblClickEvent
    {
        public short button;

        public _DfpDoubleSingle_DblClickEvent(short button)
        {
            this.button = button;
        }
    }
}
