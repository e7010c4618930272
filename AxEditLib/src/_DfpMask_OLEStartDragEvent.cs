namespace AxEditLib
{
    /// <summary>
    /// Provides data for the OLEStartDrag event.
    /// </summary>
    public class _DfpMask_OLEStartDragEvent
    {
        /// <summary>
        /// Gets the DataObject of the drag operation.
        /// </summary>
        public EditLib.fpDataObject data;

        /// <summary>
        /// Gets the DROPEFFECT enumeration value that specifies the allowed drag/drop effect for this operation.
        /// </summary>
        public int allowedEffects;

        public _DfpMask_OLEStartDragEvent(EditLib.fpDataObject data, int allowedEffects)
        {
            this.data = data;
            this.allowedEffects = allowedEffects;
        }
    }
}
