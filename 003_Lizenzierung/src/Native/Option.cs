/*
 * Flag values with three zero members; Combined768 is Flag256 plus Flag512, and Combined392 is
 * Flag8, Flag128 and Flag256.
 */
namespace Native
{
	internal enum Option
	{
		Flag1 = 1,
		Flag4 = 4,
		Flag8 = 8,
		Flag16 = 16,
		Flag32 = 32,
		Flag64 = 64,
		Flag128 = 128,
		Flag256 = 256,
		Flag512 = 512,
		Flag1024 = 1024,
		Flag4096 = 4096,
		None = 0,
		Flag8192 = 8192,
		NoneAlias1 = 0,
		Flag16384 = 16384,
		NoneAlias2 = 0,
		Flag65536 = 65536,
		Flag131072 = 131072,
		Flag262144 = 262144,
		Combined768 = 768,
		Combined392 = 392,
		Flag524288 = 524288
	}
}
