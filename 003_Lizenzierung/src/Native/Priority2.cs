/*
 * Five priority levels, from Lowest at 1 to Highest at 5.
 */
namespace Native
{
	internal enum Priority2
	{
		Lowest = 1,
		BelowNormal,
		Normal,
		AboveNormal,
		Highest
	}
}
