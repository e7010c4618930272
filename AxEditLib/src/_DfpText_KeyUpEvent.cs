/*
 * Holds KeyUp's keyCode and shift; only keyCode is copied back, since the multicaster takes shift
 * by value.
 */
namespace AxEditLib
{
    public class _DfpText_KeyUpEvent
    {
        public _DfpText_KeyUpEvent(short keyCode, short shift)
        {
            this.keyCode = keyCode;
            this.shift = shift;
        }

        public short keyCode;
        public short shift;
    }

}
