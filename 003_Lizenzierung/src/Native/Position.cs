namespace Native
{
	internal struct Position
	{
		internal int X;
		internal int Y;
	}
}
