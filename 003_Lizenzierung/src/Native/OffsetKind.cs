/*
 * Offset codes whose names give their values: even numbers 0 through 44, then 88, 90, 104, 106 and
 * 108.
 */
namespace Native
{
	internal enum OffsetKind
	{
		Offset0,
		Offset2 = 2,
		Offset4 = 4,
		Offset6 = 6,
		Offset8 = 8,
		Offset10 = 10,
		Offset12 = 12,
		Offset14 = 14,
		Offset16 = 16,
		Offset18 = 18,
		Offset20 = 20,
		Offset22 = 22,
		Offset24 = 24,
		Offset26 = 26,
		Offset28 = 28,
		Offset30 = 30,
		Offset32 = 32,
		Offset34 = 34,
		Offset36 = 36,
		Offset38 = 38,
		Offset40 = 40,
		Offset42 = 42,
		Offset44 = 44,
		Offset88 = 88,
		Offset90 = 90,
		Offset104 = 104,
		Offset106 = 106,
		Offset108 = 108
	}
}
