/*
 * Five steps numbered 1 to 5, from Start to Finish.
 */
namespace Native
{
	internal enum Step
	{
		Start = 1,
		Load,
		Validate,
		Apply,
		Finish
	}
}
