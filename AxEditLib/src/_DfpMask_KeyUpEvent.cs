namespace AxEditLib
{
    /// <summary>
    /// Provides data for the KeyUp event.
    /// </summary>
    public class _DfpMask_KeyUpEvent
    {
        /// <summary>
        /// Gets the key code of the key that was released.
        /// </summary>
        public short keyCode;

        /// <summary>
        /// Gets the state of the SHIFT, CTRL, and ALT keys.
        /// </summary>
        public short shift;

        public _DfpMask_KeyUpEvent(short keyCode, short shift)
        {
            this.keyCode = keyCode;
            this.shift = shift;
        }
    }
}
