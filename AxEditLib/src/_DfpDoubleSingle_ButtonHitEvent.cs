/*
 * Carries ButtonHit's arguments; the caller receives both fields back, so handlers may change
 * either.
 */
namespace AxEditLib
{
    public class _DfpDoubleSingle_ButtonHitEvent
    {
        public short button;
        public short newIndex;

        public _DfpDoubleSingle_ButtonHitEvent(short button, short newIndex)
        {
            this.button = button;
            this.newIndex = newIndex;
        }
    }
}
