/*
 * Window display modes numbered from 1: normal, minimized, maximized, restored.
 */
namespace Native
{
	internal enum Mode
	{
		Normal = 1,
		Minimized,
		Maximized,
		Restored
	}
}
