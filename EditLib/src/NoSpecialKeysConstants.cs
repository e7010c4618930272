/*
 * NoSpecialKeys levels 0 to 3, AllKeysEnabled through AllKeysDisabled, implicit.
 */
namespace EditLib
{
	public enum NoSpecialKeysConstants
	{
		AllKeysEnabled,
		InputProKeysDisabled,
		EditKeysDisabled,
		AllKeysDisabled
	}
}
