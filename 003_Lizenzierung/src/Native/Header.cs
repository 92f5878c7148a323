namespace Native
{
	internal struct Header
	{
		internal uint Size;
		internal uint Flags;
		internal nint Handle;
		internal uint Count;
	}
}
