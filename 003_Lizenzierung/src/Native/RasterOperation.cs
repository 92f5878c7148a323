/*
 * Raster-operation codes for GDI bit-block transfers, named after the standard Win32 constants;
 * each code sets how source, pattern and destination pixels combine.
 */
namespace Native
{
	internal enum RasterOperation : uint
	{
		SourceCopy = 13369376u,
		SourcePaint = 15597702u,
		SourceAnd = 8913094u,
		SourceInvert = 6684742u,
		SourceErase = 4457256u,
		NotSourceCopy = 3342344u,
		NotSourceErase = 1114278u,
		MergeCopy = 12583114u,
		MergePaint = 12255782u,
		PatternCopy = 15728673u,
		PatternPaint = 16452105u,
		PatternInvert = 5898313u,
		DestinationInvert = 5570569u,
		Blackness = 66u,
		Whiteness = 16711778u
	}
}
