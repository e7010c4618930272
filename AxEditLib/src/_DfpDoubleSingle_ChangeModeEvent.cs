/*
 * Carries ChangeMode's single value, which is copied back to the caller after raising.
 */
namespace AxEditLib
{
    public class _DfpDoubleSingle_ChangeModeEvent
    {
        public short editMode;

        public _DfpDoubleSingle_ChangeModeEvent(short editMode)
        {
            this.editMode = editMode;
        }
    }
}
