/*
 * OLEDropMode codes 0 to 2: None, Manual, Automatic, in order.
 */
namespace EditLib
{
	public enum OLEDropModeConstants
	{
		fpOLEDropNone,
		fpOLEDropManual,
		fpOLEDropAutomatic
	}
}
