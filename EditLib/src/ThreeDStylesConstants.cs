/*
 * Implicit codes: None is 0, Lowered is 1, Raised is 2.
 */
namespace EditLib
{
	public enum ThreeDStylesConstants
	{
		ThreeDStylesNone,
		ThreeDStylesLowered,
		ThreeDStylesRaised
	}
}
