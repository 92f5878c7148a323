/*
 * Window style bits as unsigned flags; Caption is Border plus DialogFrame, and the members ending
 * in Window are sums of single bits.
 */
namespace Native
{
	internal enum WindowStyles : uint
	{
		Overlapped = 0u,
		Popup = 2147483648u,
		Child = 1073741824u,
		Minimize = 536870912u,
		Visible = 268435456u,
		Disabled = 134217728u,
		ClipSiblings = 67108864u,
		ClipChildren = 33554432u,
		Maximize = 16777216u,
		Caption = 12582912u,
		Border = 8388608u,
		DialogFrame = 4194304u,
		VerticalScroll = 2097152u,
		HorizontalScroll = 1048576u,
		SystemMenu = 524288u,
		ThickFrame = 262144u,
		Group = 131072u,
		TabStop = 65536u,
		/// <summary>
		/// Shares the Group bit, as MaximizeBox shares TabStop, so a flag test cannot tell these
		/// apart.
		/// </summary>
		MinimizeBox = 131072u,
		MaximizeBox = 65536u,
		Tiled = 0u,
		Iconic = 536870912u,
		SizeBox = 262144u,
		PopupWindow = 2156396544u,
		OverlappedWindow = 13565952u,
		TiledWindow = 13565952u,
		ChildWindow = 1073741824u
	}
}
