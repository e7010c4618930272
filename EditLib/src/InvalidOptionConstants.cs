/*
 * InvalidOption codes 0 to 2; values are implicit, so order matters.
 */
namespace EditLib
{
	public enum InvalidOptionConstants
	{
		ShowData,
		HideData,
		ClearData
	}
}
