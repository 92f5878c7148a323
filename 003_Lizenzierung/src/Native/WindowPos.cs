/*
 * Carries a window's handle, insert-after handle, position, size and flag bits.
 */
namespace Native
{
	internal struct WindowPos
	{
		internal nint Window;
		internal nint InsertAfter;
		internal int X;
		internal int Y;
		internal int Width;
		internal int Height;
		internal uint Flags;
	}
}
