/*
 * Unsigned single-bit access flags; Bit5Alias and Bit9Alias repeat Bit5 and Bit9.
 */
namespace Native
{
	internal enum Access : uint
	{
		Bit0 = 1u,
		Bit1 = 2u,
		Bit2 = 4u,
		Bit3 = 8u,
		Bit4 = 16u,
		Bit5 = 32u,
		Bit6 = 64u,
		Bit7 = 128u,
		Bit8 = 256u,
		Bit9 = 512u,
		Bit10 = 1024u,
		Bit5Alias = 32u,
		Bit9Alias = 512u,
		Bit13 = 8192u,
		Bit14 = 16384u
	}
}
