/*
 * Holds KeyDown's keyCode and shift; the multicaster copies both back to its by-ref parameters
 * after raising.
 */
namespace AxEditLib
{
    public class _DfpText_KeyDownEvent
    {
        public _DfpText_KeyDownEvent(short keyCode, short shift)
        {
            this.keyCode = keyCode;
            this.shift = shift;
        }

        public short keyCode;
        public short shift;
    }

}
