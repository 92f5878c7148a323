/*
 * How much is read: none, partial or full.
 */
namespace Native
{
	internal enum ReadMode
	{
		None,
		Partial,
		Full
	}
}
