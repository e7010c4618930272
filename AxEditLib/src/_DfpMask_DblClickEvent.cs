namespace AxEditLib
{
    /// <summary>
    /// Provides data for the DblClick event.
    /// </summary>
    public class _DfpMask_DblClickEvent
    {
        /// <summary>
        /// Gets which mouse button was pressed. Use the constants fpMouseButtonConstants to specify which button was double-clicked.
        /// </summary>
        public short button;

        public _DfpMask_DblClickEvent(short button)
        {
            this.button = button;
        }
    }
}
