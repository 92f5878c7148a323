/*
 * License status codes; errors start at 100, ValueMask covers the low 28 bits, InternalFlag is bit
 * 30.
 */
namespace Lizenzierung
{
	internal enum LicenseStatus
	{
		None,
		Valid,
		Invalid,
		Expired,
		NotFound,
		Corrupted,
		WrongMachine,
		WrongVersion,
		Revoked,
		Disconnected,
		Error = 100,
		ConnectionError,
		ServerError,
		Timeout,
		ValueMask = 268435455,
		InternalFlag = 1073741824
	}
}
