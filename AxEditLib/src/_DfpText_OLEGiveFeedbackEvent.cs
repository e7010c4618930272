/*
 * Holds OLEGiveFeedback's effect and defaultCursors flag; the multicaster copies both back to its
 * by-ref parameters once raising finishes.
 */
namespace AxEditLib
{
    public class _DfpText_OLEGiveFeedbackEvent
    {
        public _DfpText_OLEGiveFeedbackEvent(int effect, bool defaultCursors)
        {
            this.effect = effect;
            this.defaultCursors = defaultCursors;
        }

        public int effect;
        public bool defaultCursors;
    }

}
