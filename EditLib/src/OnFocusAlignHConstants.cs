/*
 * OnFocusAlignH codes 0 to 3; the Default member is 0.
 */
namespace EditLib
{
	public enum OnFocusAlignHConstants
	{
		OnFocusAlignHDefault,
		OnFocusAlignHLeft,
		OnFocusAlignHCenter,
		OnFocusAlignHRight
	}
}
