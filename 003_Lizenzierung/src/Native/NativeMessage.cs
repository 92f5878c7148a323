/*
 * Mirrors the Win32 MSG structure that GetMessage and PeekMessage fill.
 */
namespace Native
{
	internal struct NativeMessage
	{
		internal nint Window;
		internal int Message;
		internal nint WParam;
		internal nint LParam;
		internal int Time;
		internal int X;
		internal int Y;
	}
}
