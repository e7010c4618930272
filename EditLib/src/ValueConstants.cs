/*
 * Implicit codes: ValueFalse is 0, ValueTrue is 1, ValueGrayed is 2.
 */
namespace EditLib
{
	public enum ValueConstants
	{
		ValueFalse,
		ValueTrue,
		ValueGrayed
	}
}
