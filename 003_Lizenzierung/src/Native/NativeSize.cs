/*
 * A width and height pair passed as the window size to UpdateLayeredWindow.
 */
namespace Native
{
	internal struct NativeSize
	{
		internal int X;
		internal int Y;
	}
}
