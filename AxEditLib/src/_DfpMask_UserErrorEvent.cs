namespace AxEditLib
{
    /// <summary>
    /// Provides data for the UserError event.
    /// </summary>
    public class _DfpMask_UserErrorEvent
    {
        /// <summary>
        /// Gets the error code. To use these constants, see fpMaskErrorConstants in the online help file. 
        /// </summary>
        public short errorCode;

        /// <summary>
        /// Gets or sets automatic bell.
        /// </summary>
        public short autoBeep;

        public _DfpMask_UserErrorEvent(short errorCode, short autoBeep)
        {
            this.errorCode = errorCode;
            this.autoBeep = autoBeep;
        }
    }
}
