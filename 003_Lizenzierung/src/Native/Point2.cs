/*
 * Integer point with X and Y coordinates.
 */
namespace Native
{
	internal struct Point2
	{
		internal int X;
		internal int Y;
	}
}
