namespace AxEditLib
{
    /// <summary>
    /// Provides data for the OLESetData event.
    /// </summary>
    public class _DfpMask_OLESetDataEvent
    {
        /// <summary>
        /// Gets data to be sent from an OLE drag/drop operation.
        /// </summary>
        public EditLib.fpDataObject data;

        /// <summary>
        /// Gets the requested or selected data format. The CF_TEXT clipboard format is the only format that you must support for OLE drag/drop. To specify which data format the OLESetData event should request, see fpOLEFormatConstants in the online help file. 
        /// </summary>
        public short dataFormat;

        public _DfpMask_OLESetDataEvent(EditLib.fpDataObject data, short dataFormat)
        {
            this.data = data;
            this.dataFormat = dataFormat;
        }
    }
}
