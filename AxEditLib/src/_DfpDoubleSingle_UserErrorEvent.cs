/*
 * Carries UserError's arguments; only autoBeep is copied back, because errorCode arrives by value.
 */
namespace AxEditLib
{
    public class _DfpDoubleSingle_UserErrorEvent
    {
        public short errorCode;
        public short autoBeep;

        public _DfpDoubleSingle_UserErrorEvent(short errorCode, short autoBeep)
        {
            this.errorCode = errorCode;
            this.autoBeep = autoBeep;
        }
    }
}
