/*
 * PopUpType codes 0 to 3, PopDefault through PopBoth, implicit.
 */
namespace EditLib
{
	public enum PopUpTypeConstants
	{
		PopDefault,
		PopCalendar,
		PopClock,
		PopBoth
	}
}
