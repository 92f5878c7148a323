namespace Native
{
	/// <summary>
	/// System cursor identifiers in three consecutive blocks starting at 32512, 32640 and 32648.
	/// </summary>
	internal enum CursorId : uint
	{
		Arrow = 32512u,
		IBeam,
		Wait,
		Cross,
		UpArrow,
		Size = 32640u,
		Icon,
		SizeNwse,
		SizeNesw,
		SizeWe,
		SizeNs,
		SizeAll,
		No = 32648u,
		Hand,
		AppStarting,
		Help
	}
}
