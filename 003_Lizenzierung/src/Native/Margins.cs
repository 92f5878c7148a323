/*
 * Edge distances in left, right, top, bottom field order.
 */
namespace Native
{
	internal struct Margins
	{
		internal int Left;
		internal int Right;
		internal int Top;
		internal int Bottom;
	}
}
