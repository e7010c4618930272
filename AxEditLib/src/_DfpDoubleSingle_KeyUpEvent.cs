/*
 * Carries KeyUp's arguments; only keyCode is copied back, so changes to shift are dropped.
 */
namespace AxEditLib
{
    public class _DfpDoubleSingle_KeyUpEvent
    {
        public short keyCode;
        public short shift;

        public _DfpDoubleSingle_KeyUpEvent(short keyCode, short shift)
        {
            this.keyCode = keyCode;
            this.shift = shift;
        }
    }
}
