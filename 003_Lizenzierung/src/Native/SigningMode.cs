/*
 * Signing hash choices from SHA-1 to SHA-512, plus none and custom.
 */
namespace Native
{
	internal enum SigningMode
	{
		None,
		Sha1,
		Sha256,
		Sha384,
		Sha512,
		Custom
	}
}
