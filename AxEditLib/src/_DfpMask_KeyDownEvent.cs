namespace AxEditLib
{
    /// <summary>
    /// Provides data for the KeyDown event.
    /// </summary>
    public class _DfpMask_KeyDownEvent
    {
        /// <summary>
        /// Gets the key code of the key that was pressed.
        /// </summary>
        public short keyCode;

        /// <summary>
        /// Gets the state of SHIFT, CTRL, and ALT keys.
        /// </summary>
        public short shift;

        public _DfpMask_KeyDownEvent(short keyCode, short shift)
        {
            this.keyCode = keyCode;
            this.shift = shift;
        }
    }
}
