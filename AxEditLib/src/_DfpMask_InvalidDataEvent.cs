namespace AxEditLib
{
    /// <summary>
    /// Provides data for the InvalidData event.
    /// </summary>
    public class _DfpMask_InvalidDataEvent
    {
        /// <summary>
        /// Gets or sets the control that should get focus when the user clicks another control.
        /// </summary>
        public int nextWnd;

        public _DfpMask_InvalidDataEvent(int nextWnd)
        {
            this.nextWnd = nextWnd;
        }
    }
}
