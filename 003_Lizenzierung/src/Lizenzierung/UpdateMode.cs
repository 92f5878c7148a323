/*
 * How updates are applied: never, on manual request, or automatically.
 */
namespace Lizenzierung
{
	internal enum UpdateMode
	{
		Never,
		Manual,
		Automatic
	}
}
