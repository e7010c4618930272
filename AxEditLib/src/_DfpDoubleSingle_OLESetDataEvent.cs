/*
 * Carries OLESetData's arguments; OLESetData returns both the data object and dataFormat to the
 * caller, so a handler may replace either.
 */
namespace AxEditLib
{
    public class _DfpDoubleSingle_OLESetDataEvent
    {
        public EditLib.fpDataObject data;
        public short dataFormat;

        public _DfpDoubleSingle_OLESetDataEvent(EditLib.fpDataObject data, short dataFormat)
        {
            this.data = data;
            this.dataFormat = dataFormat;
        }
    }
}
