/*
 * Three product editions, numbered from zero: Standard, Professional and Enterprise.
 */
namespace Lizenzierung
{
	internal enum ProductEdition
	{
		Standard,
		Professional,
		Enterprise
	}
}
