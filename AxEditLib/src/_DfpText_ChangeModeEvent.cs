/*
 * Mutable editMode holder for ChangeMode; its final value is returned through the by-ref
 * parameter.
 */
namespace AxEditLib
{
    public class _DfpText_ChangeModeEvent
    {
        public _DfpText_ChangeModeEvent(short editMode)
        {
            this.editMode = editMode;
        }

        public short editMode;
    }

}
