/*
 * Three margin sets, outer, border and inner, plus an integer flag field.
 */
namespace Native
{
	internal struct Compound
	{
		internal Margins Outer;
		internal Margins Border;
		internal Margins Inner;
		internal int Flags;
	}
}
