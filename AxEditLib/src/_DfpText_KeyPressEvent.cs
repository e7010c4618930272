/*
 * Holds KeyPress's keyAscii; whatever value remains after raising is written back to the caller.
 */
namespace AxEditLib
{
    public class _DfpText_KeyPressEvent
    {
        public _DfpText_KeyPressEvent(short keyAscii)
        {
            this.keyAscii = keyAscii;
        }

        public short keyAscii;
    }

}
