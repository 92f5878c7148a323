/*
 * Near or far alignment; Default equals Far, value 2.
 */
namespace Native
{
	internal enum Alignment
	{
		Near = 1,
		Far = 2,
		Default = 2
	}
}
