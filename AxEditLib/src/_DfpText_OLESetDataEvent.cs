/*
 * Holds OLESetData's data object and dataFormat; handlers may replace either, and the multicaster
 * returns both by ref.
 */
namespace AxEditLib
{
    public class _DfpText_OLESetDataEvent
    {
        public _DfpText_OLESetDataEvent(EditLib.fpDataObject data, short dataFormat)
        {
            this.data = data;
            this.dataFormat = dataFormat;
        }

        public EditLib.fpDataObject data;
        public short dataFormat;
    }

}
