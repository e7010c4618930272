namespace AxEditLib
{
    /// <summary>
    /// Provides data for the Advance event.
    /// </summary>
    public class _DfpMask_AdvanceEvent
    {
        /// <summary>
        /// Gets the mouse button pressed or the keyboard key pressed that triggered the advance event. Use fpKeycodeConstants to specify which key triggers the event. For a list of mouse buttons, see fpMouseButtonConstants in the online help file. 
        /// </summary>
        public short direction;

        /// <summary>
        /// Gets or sets additional specification for automatic advance.
        /// </summary>
        public short autoAdvance;

        public _DfpMask_AdvanceEvent(short direction, short autoAdvance)
        {
            this.direction = direction;
            this.autoAdvance = autoAdvance;
        }
    }
}
