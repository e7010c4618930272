namespace AxEditLib
{
    /// <summary>
    /// Provides data for the ButtonHit event.
    /// </summary>
    public class _DfpMask_ButtonHitEvent
    {
        /// <summary>
        /// Gets which mouse button was pressed. Use the constants fpMouseButtonConstants to specify which buttons triggers the event.
        /// </summary>
        public short button;

        /// <summary>
        /// Gets the new index of the button that was clicked.
        /// </summary>
        public short newIndex;

        public _DfpMask_ButtonHitEvent(short button, short newIndex)
        {
            this.button = button;
            this.newIndex = newIndex;
        }
    }
}
