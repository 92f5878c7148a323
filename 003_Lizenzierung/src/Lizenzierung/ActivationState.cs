/*
 * Lists activation states; failures start at Failed (64) and continue upward.
 */
namespace Lizenzierung
{
	internal enum ActivationState
	{
		NotActivated,
		Requested,
		Activated = 3,
		Deactivated,
		Blocked = 7,
		Expired,
		Failed = 64,
		FailedConnection,
		FailedServer,
		FailedKey,
		FailedMachine
	}
}
