namespace Native
{
	/// <summary>
	/// Yes/No choice numbered from 1, so no member has the value zero.
	/// </summary>
	internal enum Choice
	{
		Yes = 1,
		No
	}
}
