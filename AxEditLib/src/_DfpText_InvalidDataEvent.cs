/*
 * Holds InvalidData's nextWnd; handlers may change it, and the multicaster returns it by ref.
 */
namespace AxEditLib
{
    public class _DfpText_InvalidDataEvent
    {
        public _DfpText_InvalidDataEvent(int nextWnd)
        {
            this.nextWnd = nextWnd;
        }

        public int nextWnd;
    }

}
