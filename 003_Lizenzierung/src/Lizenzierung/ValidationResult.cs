/*
 * Validation outcomes; Default is another name for Unknown, the zero value.
 */
namespace Lizenzierung
{
	internal enum ValidationResult
	{
		Unknown,
		Success,
		Failure,
		Retry,
		Default = Unknown
	}
}
