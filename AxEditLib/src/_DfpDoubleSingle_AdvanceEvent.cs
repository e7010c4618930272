/*
 * Carries Advance's arguments; only autoAdvance is copied back to the caller after handlers run.
 */
namespace AxEditLib
{
    public class _DfpDoubleSingle_AdvanceEvent
    {
        public short direction;
        public short autoAdvance;

        public _DfpDoubleSingle_AdvanceEvent(short direction, short autoAdvance)
        {
            this.direction = direction;
            this.autoAdvance = autoAdvance;
        }
    }
}
