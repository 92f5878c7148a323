/*
 * Unsigned major, minor and build numbers of a version.
 */
namespace Native
{
	internal struct VersionInfo
	{
		internal uint Major;
		internal uint Minor;
		internal uint Build;
	}
}
