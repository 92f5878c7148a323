/*
 * License kinds, from none and trial through full, site and custom.
 */
namespace Lizenzierung
{
	internal enum LicenseType
	{
		None,
		Trial,
		Demo,
		Full,
		Special,
		Site,
		Custom
	}
}
