/*
 * Connection and progress states returned by license evaluation; None shares Unknown's zero value.
 */
namespace Lizenzierung
{
	internal enum ConnectionState
	{
		Unknown,
		Connected,
		Disconnected,
		Limited = 4,
		None = Unknown,
		Completed = 3,
		Installing = 5,
		Ready = 6,
		Stopped = 7,
		cxf = 8
	}
}
