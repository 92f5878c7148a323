// Accessors of the hidden string table. The table itself is not part of the sources:
// like an empty table, every index gives "". Nothing is decoded and no text is put in its place.

/// <summary>Hidden string table accessor (T.U(n)).</summary>
internal static class T
{
	internal static string U(int index)
	{
		return "";
	}
}

/// <summary>Hidden string table accessor (Strings.Get(n)).</summary>
internal static class Strings
{
	internal static string Get(int index)
	{
		return "";
	}
}

/// <summary>Hidden string table accessor (StringTable.Get(n)).</summary>
internal static class StringTable
{
	internal static string Get(int index)
	{
		return "";
	}
}
