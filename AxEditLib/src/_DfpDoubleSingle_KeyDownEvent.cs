/*
 * Carries KeyDown's arguments; KeyDown copies both keyCode and shift back after handlers run.
 */
namespace AxEditLib
{
    public class _DfpDoubleSingle_KeyDownEvent
    {
        public short keyCode;
        public short shift;

        public _DfpDoubleSingle_KeyDownEvent(short keyCode, short shift)
        {
            this.keyCode = keyCode;
            this.shift = shift;
        }
    }
}
