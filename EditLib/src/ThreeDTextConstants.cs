/*
 * ThreeDText codes 0 to 4; ThreeDTextNone is 0, implicitly numbered.
 */
namespace EditLib
{
	public enum ThreeDTextConstants
	{
		ThreeDTextNone,
		ThreeDTextLowered,
		ThreeDTextRaised,
		ThreeDTextLoweredShading,
		ThreeDTextRaisedShading
	}
}
