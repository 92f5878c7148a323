/*
 * Twelve item kinds numbered 1 to 12; zero is not a member.
 */
namespace Native
{
	internal enum ItemKind
	{
		Kind1 = 1,
		Kind2,
		Kind3,
		Kind4,
		Kind5,
		Kind6,
		Kind7,
		Kind8,
		Kind9,
		Kind10,
		Kind11,
		Kind12
	}
}
