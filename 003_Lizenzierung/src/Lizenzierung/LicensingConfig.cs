using System.Configuration;
using Microsoft.Win32;
using System.Security.Cryptography;
using System.Web.Services;
using System.Net;
using System.Security.Cryptography.X509Certificates;

namespace Lizenzierung
{
	/// <summary>
	/// Provides the licensing configuration and the proxy server used
	/// for requests.
	/// </summary>
	internal sealed class LicensingConfig
	{
		#region CONSTANTS

		/// <summary>
		/// Name of the configuration section.
		/// </summary>
		internal const string LicensingKey = "licensing";

		/// <summary>
		/// Registry path of the settings.
		/// </summary>
		internal const string RegistryPath = "Software\\XHEO INC\\DeployLX\\v4.0";

		#endregion

		#region CONSTRUCTORS

		/// <summary>
		/// Prevents instances of this class from being constructed.
		/// </summary>
		private LicensingConfig ()
		{
		}

		#endregion

		#region INITIALIZATION

		/// <summary>
		/// Configuration section.
		/// </summary>
		internal static LicenseSettings ConfigSection = null;

		/// <summary>
		/// Product code.
		/// </summary>
		internal static string ProductCode;

		/// <summary>
		/// Custom proxy server.
		/// </summary>
		internal static object ProxyStore = null;

		/// <summary>
		/// Cached index.
		/// </summary>
		internal static int CachedIndex = -1;

		#endregion

		#region PROPERTIES

		/// <summary>
		/// Configuration data.
		/// </summary>
		private static LicenseSettings Settings
		{
			get {
				//
				// Get the configuration data
				//

				// Check if we haven't retrieved the information yet
				if (ConfigSection == null) {
					lock(typeof(LicensingConfig)) {
						// Get the configuration section
						ConfigSection =
						   System.Configuration.ConfigurationManager.GetSection (
						   LicensingKey) as LicenseSettings;

						// If the section wasn't found, create a default block
						if (ConfigSection == null) {
							ConfigSection = new LicenseSettings();
						}
					}
				}

				// Complete
				return ConfigSection;
			}
		}

		/// <summary>
		/// Sets the proxy server to use.
		/// </summary>
		public static IWebProxy Proxy
		{
			set {
				// Update Proxy
				ProxyStore = value;
			}
		}

		#endregion

		#region METHODS

		/// <summary>
		/// Sets the proxy server to use.
		/// </summary>
		/// <param name="value">Proxy</param>
		internal static void SetProxy(IWebProxy value)
		{
			// Update Proxy
			lock (typeof(LicensingConfig)) {
				ProxyStore = value;
			}
		}

		#endregion
	}
}
