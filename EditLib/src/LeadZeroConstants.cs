/*
 * LeadZero codes 0 to 2, implicit, so member order fixes values.
 */
namespace EditLib
{
	public enum LeadZeroConstants
	{
		LeadZeroInternational,
		NoLeadingZero,
		LeadingZero
	}
}
