/*
 * Implicit codes: timestyleInternational is 0, t12Hour is 1, t24Hour is 2.
 */
namespace EditLib
{
	public enum TimeStyleConstants
	{
		timestyleInternational,
		t12Hour,
		t24Hour
	}
}
