/*
 * Three single-bit options, Primary, Secondary and Tertiary, that can be or-ed together.
 */
namespace Native
{
	internal enum Options
	{
		Primary = 1,
		Secondary = 2,
		Tertiary = 4
	}
}
