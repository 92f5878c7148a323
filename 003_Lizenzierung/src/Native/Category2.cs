/*
 * Group numbers 0 to 9; Group1Alias shares Group1's value of 1.
 */
namespace Native
{
	internal enum Category2
	{
		Group0,
		Group1,
		Group1Alias = 1,
		Group2,
		Group3,
		Group4,
		Group5,
		Group6,
		Group7,
		Group8,
		Group9
	}
}
