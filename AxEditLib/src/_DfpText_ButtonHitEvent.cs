/*
 * Holds ButtonHit's button and newIndex; the multicaster writes both back to the caller's by-ref
 * parameters.
 */
namespace AxEditLib
{
    public class _DfpText_ButtonHitEvent
    {
        public _DfpText_ButtonHitEvent(short button, short newIndex)
        {
            this.button = button;
            this.newIndex = newIndex;
        }

        public short button;
        public short newIndex;
    }

}
