/*
 * Five processing stages numbered 1 to 5, from Initialize to Cleanup.
 */
namespace Native
{
	internal enum Stage
	{
		Initialize = 1,
		Prepare,
		Run,
		Complete,
		Cleanup
	}
}
