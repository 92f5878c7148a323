/*
 * Three tiers numbered 1 to 3: low, medium and high.
 */
namespace Native
{
	internal enum Tier
	{
		Low = 1,
		Medium,
		High
	}
}
