/*
 * Offsets into a window's data, used with GetWindowLong and SetWindowLong.
 */
namespace Native
{
	internal enum WindowLongIndex
	{
		WindowProc = -4,
		InstanceHandle = -6,
		ParentHandle = -8,
		Style = -16,
		ExtendedStyle = -20,
		UserData = -21,
		Id = -12
	}
}
