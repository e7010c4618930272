/*
 * Five NegFormat codes, 0 to 4; reordering changes each value.
 */
namespace EditLib
{
	public enum NegFormatConstants
	{
		n1,
		m1,
		msp1,
		n1m,
		n1spm
	}
}
