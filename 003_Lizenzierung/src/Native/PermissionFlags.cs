/*
 * Key access bits: low bits for value and subkey operations, high bits for delete and security
 * control.
 */
namespace Native
{
	internal enum PermissionFlags
	{
		QueryValue = 1,
		SetValue = 2,
		CreateSubKey = 4,
		EnumerateSubKeys = 8,
		Notify = 16,
		Delete = 65536,
		ReadControl = 131072,
		WriteDac = 262144,
		WriteOwner = 524288
	}
}
