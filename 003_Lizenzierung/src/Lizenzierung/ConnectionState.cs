namespace Lizenzierung
{
	internal enum ConnectionState
	{
		Unknown,
		Connected,
		Disconnected,
		Limited = 4
	}
}
