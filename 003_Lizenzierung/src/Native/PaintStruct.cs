/*
 * Mirrors the Win32 PAINTSTRUCT that BeginPaint fills and EndPaint takes back; the ten trailing
 * ints cover its restore, update and reserved fields.
 */
using System.Drawing;

namespace Native
{
	internal struct PaintStruct
	{
		internal nint Handle;
		internal int Code;
		internal Rectangle Bounds;
		internal int Value1;
		internal int Value2;
		internal int Value3;
		internal int Value4;
		internal int Value5;
		internal int Value6;
		internal int Value7;
		internal int Value8;
		internal int Value9;
		internal int Value10;
	}
}
