/*
 * OnFocusPosition codes 0 to 4, from End (0) to Special (4).
 */
namespace EditLib
{
	public enum OnFocusPositionConstants
	{
		OnFocusPositionEnd,
		OnFocusPositionBeginning,
		OnFocusPositionPrevious,
		OnFocusPositionPointer,
		OnFocusPositionSpecial
	}
}
