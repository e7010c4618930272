/*
 * Holds Advance's direction and the writable autoAdvance value that the multicaster copies back
 * after raising.
 */
namespace AxEditLib
{
    public class _DfpText_AdvanceEvent
    {
        public _DfpText_AdvanceEvent(short direction, short autoAdvance)
        {
            this.direction = direction;
            this.autoAdvance = autoAdvance;
        }

        public short direction;
        public short autoAdvance;
    }

}
