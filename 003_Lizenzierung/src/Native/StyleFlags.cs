/*
 * Combinable style bits for border, caption, shadow and transparency.
 */
using System;

namespace Native
{
	[Flags]
	internal enum StyleFlags
	{
		Border = 1,
		Caption = 2,
		Shadow = 16,
		Transparent = 128
	}
}
