using System;
using System.Drawing;
using System.Runtime.InteropServices;
using System.Windows.Forms;

namespace Lizenzierung
{
	/// <summary>
	/// The native functions that the licensing code calls. Where the framework has the same function it is
	/// written in managed code (WM_PRINT through Control.DrawToBitmap, SM_REMOTESESSION through
	/// SystemInformation, MessageBeep through SystemSounds); the Windows security, file-system and GDI
	/// functions stay declarations of their Windows libraries (they are not available under Mono on Linux).
	/// </summary>
	internal static class NativeFileApi
	{
		internal const int SM_REMOTESESSION = 0x1000;

		/// <summary>GetSystemMetrics: the metrics that the code asks for (SM_REMOTESESSION).</summary>
		internal static int T(int index)
		{
			if (index == SM_REMOTESESSION)
				return SystemInformation.TerminalServerSession ? 1 : 0;
			return 0;
		}

		/// <summary>SendMessage WM_PRINT: draws the window into the device context.</summary>
		internal static IntPtr SendMessage(IntPtr handle, uint message, IntPtr hdc, IntPtr flags)
		{
			Control control = Control.FromHandle(handle);
			if (control == null || hdc == IntPtr.Zero || control.Width <= 0 || control.Height <= 0)
				return IntPtr.Zero;
			using (Bitmap bitmap = new Bitmap(control.Width, control.Height))
			{
				control.DrawToBitmap(bitmap, new Rectangle(0, 0, control.Width, control.Height));
				using (Graphics graphics = Graphics.FromHdc(hdc))
					graphics.DrawImageUnscaled(bitmap, 0, 0);
			}
			return IntPtr.Zero;
		}

		/// <summary>MessageBeep.</summary>
		internal static void MessageBeep(int type)
		{
			System.Media.SystemSounds.Beep.Play();
		}

		[DllImport("kernel32.dll", EntryPoint = "LoadLibraryExW", CharSet = CharSet.Unicode, SetLastError = true)]
		internal static extern IntPtr LoadLibraryEx(string fileName, IntPtr file, uint flags);

		[DllImport("kernel32.dll", EntryPoint = "FreeLibrary", SetLastError = true)]
		internal static extern int FreeLibrary(IntPtr module);

		[DllImport("advapi32.dll", EntryPoint = "GetNamedSecurityInfoW", CharSet = CharSet.Unicode)]
		internal static extern int GetNamedSecurityInfo(string objectName, int objectType, int securityInfo, IntPtr owner, IntPtr group, out IntPtr dacl, IntPtr sacl, out IntPtr securityDescriptor);

		[DllImport("advapi32.dll", EntryPoint = "SetNamedSecurityInfoW", CharSet = CharSet.Unicode)]
		internal static extern int SetNamedSecurityInfo(string objectName, int objectType, uint securityInfo, IntPtr owner, IntPtr group, IntPtr dacl, IntPtr sacl);

		[DllImport("advapi32.dll", EntryPoint = "ConvertStringSidToSidW", CharSet = CharSet.Unicode, SetLastError = true)]
		internal static extern bool ConvertStringSidToSid(string stringSid, ref IntPtr sid);

		[DllImport("advapi32.dll", EntryPoint = "DeleteAce", SetLastError = true)]
		internal static extern bool DeleteAce(IntPtr acl, int aceIndex);

		[DllImport("advapi32.dll", EntryPoint = "SetEntriesInAclW", CharSet = CharSet.Unicode)]
		internal static extern int SetEntriesInAcl(int count, ref ExplicitAccess entries, IntPtr oldAcl, out IntPtr newAcl);

		[DllImport("ntdll.dll")]
		internal static extern uint NtFsControlFile(IntPtr fileHandle, IntPtr eventHandle, IntPtr apcRoutine, IntPtr apcContext,
			byte[] ioStatusBlock, uint controlCode, byte[] inputBuffer, uint inputLength, ulong[] outputBuffer, uint outputLength);

		[DllImport("gdi32.dll", EntryPoint = "SelectObject")]
		internal static extern IntPtr SelectObject(IntPtr hdc, IntPtr gdiObject);

		[DllImport("gdi32.dll", EntryPoint = "SetBkMode")]
		internal static extern int SetBkMode(IntPtr hdc, int mode);

		/// <summary>DeleteObject: IntPtr.Zero is no GDI object, there is nothing to delete (as DeleteObject(NULL)).</summary>
		internal static bool DeleteGdiObject(IntPtr gdiObject)
		{
			return gdiObject != IntPtr.Zero && DeleteObject(gdiObject);
		}

		[DllImport("gdi32.dll")]
		private static extern bool DeleteObject(IntPtr gdiObject);

		/// <summary>EXPLICIT_ACCESS.</summary>
		[StructLayout(LayoutKind.Sequential, CharSet = CharSet.Unicode)]
		internal struct ExplicitAccess
		{
			internal int AccessPermissions;
			internal int AccessMode;
			internal int Inheritance;
			internal Trustee Trustee;
		}

		/// <summary>TRUSTEE.</summary>
		[StructLayout(LayoutKind.Sequential, CharSet = CharSet.Unicode)]
		internal struct Trustee
		{
			internal IntPtr MultipleTrustee;
			internal int MultipleTrusteeOperation;
			internal int TrusteeForm;
			internal int TrusteeType;
			internal IntPtr Name;
		}
	}
}
