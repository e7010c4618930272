namespace AxEditLib
{
    /// <summary>
    /// Provides data for the ChangeMode event.
    /// </summary>
    public class _DfpMask_ChangeModeEvent
    {
        /// <summary>
        /// Gets or sets the new control mode. To use these constants, see fpNewModeConstants in the online help file. 
        /// </summary>
        public short editMode;

        public _DfpMask_ChangeModeEvent(short editMode)
        {
            this.editMode = editMode;
        }
    }
}
