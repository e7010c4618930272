namespace AxEditLib
{
    /// <summary>
    /// Provides data for the Click event.
    /// </summary>
    public class _DfpMask_ClickEvent
    {
        /// <summary>
        /// Gets which mouse button was pressed. Use the constants fpMouseButtonConstants to specify which mouse button was clicked.
        /// </summary>
        public short button;

        public _DfpMask_ClickEvent(short button)
        {
            this.button = button;
        }
    }
}
