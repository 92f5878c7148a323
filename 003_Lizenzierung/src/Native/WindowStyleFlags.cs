/*
 * Combinable window style bits for modal dialog frame, window edge and context help.
 */
using System;

namespace Native
{
	[Flags]
	internal enum WindowStyleFlags
	{
		DialogModalFrame = 1,
		WindowEdge = 256,
		ContextHelp = 1024
	}
}
