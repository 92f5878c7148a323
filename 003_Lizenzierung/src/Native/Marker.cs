/*
 * Byte-sized on/off switch where Off is 0 and On is 1.
 */
namespace Native
{
	internal enum Marker : byte
	{
		Off,
		On
	}
}
