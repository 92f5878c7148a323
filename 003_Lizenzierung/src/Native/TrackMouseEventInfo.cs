/*
 * Mirrors TRACKMOUSEEVENT: structure size, tracking flags, target window and hover time.
 */
namespace Native
{
	internal struct TrackMouseEventInfo
	{
		internal uint Size;
		internal uint Flags;
		internal nint Handle;
		internal uint Count;
	}
}
