/*
 * Unsigned load options; the two reserved members use the top two bits.
 */
namespace Native
{
	internal enum LoadFlags : uint
	{
		Monochrome = 1u,
		LoadFromFile = 16u,
		Color = 2u,
		Reserved1 = 1073741824u,
		Reserved2 = 2147483648u
	}
}
