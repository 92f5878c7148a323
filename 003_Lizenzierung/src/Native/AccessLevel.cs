/*
 * Bit values for access rights such as query, duplicate and adjust; ImpersonateAlias equals
 * Impersonate.
 */
namespace Native
{
	internal enum AccessLevel
	{
		AssignPrimary = 1,
		Duplicate = 2,
		Impersonate = 4,
		ImpersonateAlias = 4,
		Query = 8,
		QuerySource = 16,
		AdjustPrivileges = 32,
		AdjustGroups = 64,
		AdjustDefault = 128,
		AdjustSessionId = 256,
		Extended = 8192
	}
}
