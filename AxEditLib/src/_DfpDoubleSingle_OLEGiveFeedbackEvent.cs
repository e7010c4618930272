/*
 * Carries OLEGiveFeedback's arguments; OLEGiveFeedback copies both effect and defaultCursors back
 * to its ref parameters after handlers run.
 */
namespace AxEditLib
{
    public class _DfpDoubleSingle_OLEGiveFeedbackEvent
    {
        public int effect;
        public bool defaultCursors;

        public _DfpDoubleSingle_OLEGiveFeedbackEvent(int effect, bool defaultCursors)
        {
            this.effect = effect;
            this.defaultCursors = defaultCursors;
        }
    }
}
