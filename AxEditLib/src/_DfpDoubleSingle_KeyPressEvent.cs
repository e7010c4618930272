/*
 * Carries KeyPress's keyAscii value, which returns to the caller after raising, so handlers may
 * replace it.
 */
namespace AxEditLib
{
    public class _DfpDoubleSingle_KeyPressEvent
    {
        public short keyAscii;

        public _DfpDoubleSingle_KeyPressEvent(short keyAscii)
        {
            this.keyAscii = keyAscii;
        }
    }
}
