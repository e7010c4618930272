/*
 * Holds OLEStartDrag's data object and allowedEffects; after raising, the multicaster writes both
 * fields back to its by-ref parameters.
 */
namespace AxEditLib
{
    public class _DfpText_OLEStartDragEvent
    {
        public _DfpText_OLEStartDragEvent(EditLib.fpDataObject data, int allowedEffects)
        {
            this.data = data;
            this.allowedEffects = allowedEffects;
        }

        public EditLib.fpDataObject data;
        public int allowedEffects;
    }

}
