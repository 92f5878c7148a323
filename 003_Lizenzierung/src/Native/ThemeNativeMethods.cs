/*
 * Declares the Windows visual-styles (uxtheme) functions as P/Invoke entry points, so callers can
 * check whether theming is on, open a theme handle, draw or measure parts with it and close it;
 * only GetCurrentThemeName gets a managed wrapper.
 */
using System;
using System.Runtime.InteropServices;
namespace Native
{
	internal class ThemeNativeMethods
	{
		#region Theme Api:
		[DllImport("uxtheme.dll", CharSet = CharSet.Auto)]
		internal static extern bool IsAppThemed();
		[DllImport("uxtheme.dll", CharSet = CharSet.Auto)]
		internal static extern bool IsThemeActive();
		/// <summary>
		/// Bound under another name and kept private so callers use the bool wrapper below instead
		/// of the raw HRESULT.
		/// </summary>
		[DllImport("uxtheme.dll", CharSet = CharSet.Auto, EntryPoint = "GetCurrentThemeName")]
		private static extern int GetCurrentThemeNameNative(char[] pszThemeFileName, int dwMaxNameChars, char[] pszColorBuff, int dwMaxColorChars, char[] pszSizeBuff, int cchMaxSizeChars);
		/// <summary>
		/// Only an HRESULT of 0 (S_OK) gives true; any failure code gives false.
		/// </summary>
		internal static bool GetCurrentThemeName(char[] pszThemeFileName, int dwMaxNameChars, char[] pszColorBuff, int dwMaxColorChars, char[] pszSizeBuff, int cchMaxSizeChars)
		{
			return GetCurrentThemeNameNative(pszThemeFileName, dwMaxNameChars, pszColorBuff, dwMaxColorChars, pszSizeBuff, cchMaxSizeChars) == 0;
		}
		/// <summary>
		/// Returns IntPtr.Zero on failure; a non-zero handle is to be released with CloseThemeData.
		/// </summary>
		[DllImport("uxtheme.dll", CharSet = CharSet.Auto)]
		internal static extern IntPtr OpenThemeData(IntPtr hwnd, string pszClassList);
		[DllImport("uxtheme.dll", CharSet = CharSet.Auto)]
		internal static extern int CloseThemeData(IntPtr hTheme);
		[DllImport("uxtheme.dll", CharSet = CharSet.Auto)]
		internal static extern IntPtr GetWindowTheme(IntPtr hWnd);
		[DllImport("uxtheme.dll", CharSet = CharSet.Auto)]
		internal static extern int SetWindowTheme(IntPtr hWnd, string pszSubAppName, string pszSubIdList);
		[DllImport("uxtheme.dll", CharSet = CharSet.Auto)]
		internal static extern int DrawThemeBackground(IntPtr hTheme, IntPtr hdc, int iPartId, int iStateId, ref Margins prc, IntPtr pRect);
		[DllImport("uxtheme.dll", CharSet = CharSet.Auto)]
		internal static extern int GetThemePartSize(IntPtr hTheme, IntPtr hdc, int iPartId, int iStateId, IntPtr pRect, ReadMode eSize, ref NativeSize psz);
		#endregion
	}
}
