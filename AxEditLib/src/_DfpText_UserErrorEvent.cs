/*
 * Holds UserError's errorCode and autoBeep; only autoBeep is copied back, because errorCode is
 * passed by value.
 */
namespace AxEditLib
{
    public class _DfpText_UserErrorEvent
    {
        public _DfpText_UserErrorEvent(short errorCode, short autoBeep)
        {
            this.errorCode = errorCode;
            this.autoBeep = autoBeep;
        }

        public short errorCode;
        public short autoBeep;
    }

}
