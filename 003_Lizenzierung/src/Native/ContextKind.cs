namespace Native
{
	/// <summary>
	/// Context kinds from -2 upward; Alias members reuse earlier values, so Kind9Alias and
	/// Kind10Alias become 9 and 10.
	/// </summary>
	internal enum ContextKind
	{
		NotSet = -2,
		None = -1,
		Kind0,
		Kind1,
		Kind2,
		Kind3,
		Kind4,
		Kind4Alias = 4,
		Kind5,
		Kind6,
		Kind7,
		Kind8,
		Kind9,
		Kind10,
		Kind11,
		Kind12,
		Kind13,
		Kind14,
		Kind15,
		Kind16,
		Kind17,
		Kind18,
		Kind8Alias = 8,
		Kind9Alias,
		Kind10Alias,
		Kind17Alias = 17,
		Kind19 = 19,
		Kind20,
		Kind21
	}
}
