namespace AxEditLib
{
    /// <summary>
    /// Provides data for the OLEGiveFeedback event.
    /// </summary>
    public class _DfpMask_OLEGiveFeedbackEvent
    {
        /// <summary>
        /// Gets a value indicating the current effect of the drag/drop operation.
        /// </summary>
        public int effect;

        /// <summary>
        /// Sets the default mouse pointer during an OLE drag/drop operation.
        /// </summary>
        public bool defaultCursors;

        public _DfpMask_OLEGiveFeedbackEvent(int effect, bool defaultCursors)
        {
            this.effect = effect;
            this.defaultCursors = defaultCursors;
        }
    }
}
