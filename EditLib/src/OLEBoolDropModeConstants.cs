/*
 * Implicit codes: fpOLEBoolDropNone is 0, fpOLEBoolDropManual is 1.
 */
namespace EditLib
{
	public enum OLEBoolDropModeConstants
	{
		fpOLEBoolDropNone,
		fpOLEBoolDropManual
	}
}
