/*
 * Codes run implicitly from 0 to 12, then fpMousePointerCustom jumps to 99. Values cross COM as
 * integers, so keep each unchanged.
 */
namespace EditLib
{
	public enum MousePointerConstants
	{
		fpMousePointerDefault,
		fpMousePointerArrow,
		fpMousePointerCross,
		fpMousePointerIBeam,
		fpMousePointerIcon,
		fpMousePointerSize,
		fpMousePointerSizeNESW,
		fpMousePointerSizeNS,
		fpMousePointerSizeNWSE,
		fpMousePointerSizeWE,
		fpMousePointerUpArrow,
		fpMousePointerHourglass,
		fpMousePointerNoDrop,
		fpMousePointerCustom = 99
	}
}
