/*
 * Holds OLECompleteDrag's effect, which is copied back through the by-ref parameter after raising.
 */
namespace AxEditLib
{
    public class _DfpText_OLECompleteDragEvent
    {
        public _DfpText_OLECompleteDragEvent(int effect)
        {
            this.effect = effect;
        }

        public int effect;
    }

}
