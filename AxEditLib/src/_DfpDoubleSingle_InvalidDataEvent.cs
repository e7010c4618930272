/*
 * Carries InvalidData's nextWnd value, which the caller reads back after handlers have run.
 */
namespace AxEditLib
{
    public class _DfpDoubleSingle_InvalidDataEvent
    {
        public int nextWnd;

        public _DfpDoubleSingle_InvalidDataEvent(int nextWnd)
        {
            this.nextWnd = nextWnd;
        }
    }
}
