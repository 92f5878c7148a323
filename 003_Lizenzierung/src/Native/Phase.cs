/*
 * Three ordered phases: before, during and after.
 */
namespace Native
{
	internal enum Phase
	{
		Before,
		During,
		After
	}
}
