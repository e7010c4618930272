namespace AxEditLib
{
    /// <summary>
    /// Provides data for the OLECompleteDrag event.
    /// </summary>
    public class _DfpMask_OLECompleteDragEvent
    {
        /// <summary>
        /// Gets the DROPEFFECT value that indicates the final drop effect in an OLE drag-and-drop operation.
        /// </summary>
        public int effect;

        public _DfpMask_OLECompleteDragEvent(int effect)
        {
            this.effect = effect;
        }
    }
}
