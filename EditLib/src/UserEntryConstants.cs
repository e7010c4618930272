/*
 * Implicit codes: UserEntryFormatted is 0, UserEntryFreeFormat is 1.
 */
namespace EditLib
{
	public enum UserEntryConstants
	{
		UserEntryFormatted,
		UserEntryFreeFormat
	}
}
