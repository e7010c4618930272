/*
 * Carries OLECompleteDrag's effect value, which the caller reads back after handlers have run.
 */
namespace AxEditLib
{
    public class _DfpDoubleSingle_OLECompleteDragEvent
    {
        public int effect;

        public _DfpDoubleSingle_OLECompleteDragEvent(int effect)
        {
            this.effect = effect;
        }
    }
}
