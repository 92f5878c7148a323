/*
 * Where a license came from: unknown, a local source, or the server.
 */
namespace Lizenzierung
{
	internal enum LicenseSource
	{
		Unknown,
		Local,
		Server
	}
}
