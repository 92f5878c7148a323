/*
 * Browser handler of type "remote" that always reports transmit configuration as enabled and
 * treats every non-null URI as available.
 */
#pragma warning disable 1591

namespace Lizenzierung
{
	using System;
	using System.Resources;

	internal sealed class UriLicenseValidator :
									  IBrowserHandler
	{
		#region -a ........................................ Property : TypeName (string)
		public string TypeName
		{
			get
			{
				return "remote";
			}
		}
		#endregion

		#region -Z ............................... Property : IsTransmitConfiguration (bool)
		public bool IsTransmitConfiguration
		{
			get
			{
				return true;
			}
		}
		#endregion

		#region -a ................................................... Method : IsAvailable
		public bool IsAvailable(Uri uri)
		{
			// A null uri is rejected here before the unconditional true is returned.
			ArgumentGuard.NotNull(
				 uri,
				 "uri"
				 );
			return true;
		}
		#endregion
	}
}

#pragma warning restore 1591
