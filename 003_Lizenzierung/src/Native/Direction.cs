/*
 * Neutral is 0, Forward 1, Backward -1 and Unknown -2.
 */
namespace Native
{
	internal enum Direction
	{
		Neutral,
		Forward,
		Backward = -1,
		Unknown = -2
	}
}
