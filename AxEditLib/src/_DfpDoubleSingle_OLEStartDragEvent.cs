/*
 * Carries OLEStartDrag's arguments; OLEStartDrag copies the data object and allowedEffects back,
 * so handlers can replace either one.
 */
namespace AxEditLib
{
    public class _DfpDoubleSingle_OLEStartDragEvent
    {
        public EditLib.fpDataObject data;
        public int allowedEffects;

        public _DfpDoubleSingle_OLEStartDragEvent(EditLib.fpDataObject data, int allowedEffects)
        {
            this.data = data;
            this.allowedEffects = allowedEffects;
        }
    }
}
