namespace AxEditLib
{
    /// <summary>
    /// Provides data for the KeyPress event.
    /// </summary>
    public class _DfpMask_KeyPressEvent
    {
        /// <summary>
        /// Gets a standard numeric ANSI key code.
        /// </summary>
        public short keyAscii;

        public _DfpMask_KeyPressEvent(short keyAscii)
        {
            this.keyAscii = keyAscii;
        }
    }
}
