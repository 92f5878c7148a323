/*
 * Eight single-bit feature flags that combine freely; None is zero.
 */
using System;

namespace Lizenzierung
{
	[Flags]
	internal enum FeatureFlags
	{
		None = 0,
		Feature1 = 1,
		Feature2 = 2,
		Feature3 = 4,
		Feature4 = 8,
		Feature5 = 16,
		Feature6 = 32,
		Feature7 = 64,
		Feature8 = 128
	}
}
