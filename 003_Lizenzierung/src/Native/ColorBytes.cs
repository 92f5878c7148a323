/*
 * Four packed bytes in blue, green, red, alpha order, without padding.
 */
using System.Runtime.InteropServices;

namespace Native
{
	[StructLayout(LayoutKind.Sequential, Pack = 1)]
	internal struct ColorBytes
	{
		internal byte Blue;
		internal byte Green;
		internal byte Red;
		internal byte Alpha;
	}
}
