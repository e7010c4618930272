/*
 * Implicit codes: fpOLEDragManual is 0, fpOLEDragAutomatic is 1.
 */
namespace EditLib
{
	public enum OLEDragModeConstants
	{
		fpOLEDragManual,
		fpOLEDragAutomatic
	}
}
