/*
 * P/Invoke declarations for user32 functions used for custom windows. They cover device contexts
 * and painting, the message loop, focus, caret and cursor, window position, style and region,
 * layered windows, mouse tracking and system colors. The structures passed by reference must match
 * the Win32 layouts field for field. Margins stands in every place a RECT is expected, so its four
 * ints must be in left, top, right, bottom order.
 */
using System;
using System.Runtime.InteropServices;
namespace Native
{
	internal class User32NativeMethods
	{
		#region User32:
		/// <summary>
		/// Without an extension, DllImport appends .dll, so this loads the same library as the
		/// other entries.
		/// </summary>
		[DllImport("User32", CharSet=CharSet.Auto)]
		internal static extern IntPtr GetWindowDC(IntPtr hWnd);
		[DllImport("User32.dll", CharSet = CharSet.Auto)]
		internal static extern void AdjustWindowRectEx(ref Margins lpRect, int dwStyle, bool bMenu, int dwExStyle);
		[DllImport("User32.dll", CharSet = CharSet.Auto)]
		internal static extern void DisableProcessWindowsGhosting();
		[DllImport("User32.dll", CharSet = CharSet.Auto)]
		internal static extern bool RedrawWindow(IntPtr hWnd, IntPtr lprcUpdate, IntPtr hrgnUpdate, uint flags);
		[DllImport("User32.dll", CharSet = CharSet.Auto)]
		internal static extern bool LockWindowUpdate(IntPtr hWnd);
		[DllImport("User32.dll", CharSet = CharSet.Auto)]
		internal static extern bool GetClientRect(IntPtr hWnd, ref Margins rc);
		[DllImport("User32.dll", CharSet = CharSet.Auto)]
		internal static extern uint GetWindowLong(IntPtr hWnd, int uCmd);
		[DllImport("User32.dll", CharSet = CharSet.Auto)]
		internal static extern int SetWindowLong(IntPtr hWnd, int uCmd, int dwNewLong);
		[DllImport("User32.dll", CharSet = CharSet.Auto)]
		internal static extern bool SystemParametersInfo(uint uiAction, uint uiParam, ref int pvParam, uint fWinIni);
		[DllImport("User32.dll", CharSet = CharSet.Auto)]
		internal static extern bool AnimateWindow(IntPtr hwnd, uint time, uint flags);
		[DllImport("User32.dll", CharSet = CharSet.Auto)]
		internal static extern bool InvalidateRect(IntPtr hWnd, ref Margins rc, bool bErase);
		[DllImport("User32.dll", CharSet = CharSet.Auto)]
		internal static extern bool InvalidateRect(IntPtr hWnd, IntPtr rc, bool bErase);
		[DllImport("User32.dll", CharSet = CharSet.Auto)]
		internal static extern IntPtr LoadCursor(IntPtr hInstance, uint iCursorID);
		[DllImport("User32.dll", CharSet = CharSet.Auto)]
		internal static extern IntPtr SetCursor(IntPtr hCursor);
		[DllImport("User32.dll", CharSet = CharSet.Auto)]
		internal static extern IntPtr GetFocus();
		[DllImport("User32.dll", CharSet = CharSet.Auto)]
		internal static extern IntPtr SetFocus(IntPtr hWnd);
		[DllImport("User32.dll", CharSet = CharSet.Auto)]
		internal static extern bool ReleaseCapture();
		[DllImport("User32.dll", CharSet = CharSet.Auto)]
		internal static extern bool WaitMessage();
		/// <summary>
		/// In a message loop, TranslateMessage runs before DispatchMessage so that key messages
		/// also produce character messages.
		/// </summary>
		[DllImport("User32.dll", CharSet = CharSet.Auto)]
		internal static extern bool TranslateMessage(ref NativeMessage m);
		[DllImport("User32.dll", CharSet = CharSet.Auto)]
		internal static extern bool DispatchMessage(ref NativeMessage m);
		[DllImport("User32.dll", CharSet = CharSet.Auto)]
		internal static extern bool PostMessage(IntPtr hwnd, int msg, uint wParam, uint lParam);
		[DllImport("User32.dll", CharSet = CharSet.Auto)]
		internal static extern uint SendMessage(IntPtr hwnd, int msg, uint wParam, uint lParam);
		/// <summary>
		/// An hwnd of 0 takes messages for every window of the calling thread; false is returned
		/// when WM_QUIT arrives.
		/// </summary>
		[DllImport("User32.dll", CharSet = CharSet.Auto)]
		internal static extern bool GetMessage(ref NativeMessage m, int hwnd, uint wFilterMin, uint wFilterMax);
		/// <summary>
		/// The last argument decides whether the message is removed from the queue or only looked
		/// at.
		/// </summary>
		[DllImport("User32.dll", CharSet = CharSet.Auto)]
		internal static extern bool PeekMessage(ref NativeMessage m, int hwnd, uint wFilterMin, uint wFilterMax, uint wFlag);
		/// <summary>
		/// Each BeginPaint must be paired with an EndPaint on the same window and the same
		/// PaintStruct.
		/// </summary>
		[DllImport("User32.dll", CharSet = CharSet.Auto)]
		internal static extern IntPtr BeginPaint(IntPtr hWnd, ref PaintStruct ps);
		[DllImport("User32.dll", CharSet = CharSet.Auto)]
		internal static extern bool EndPaint(IntPtr hWnd, ref PaintStruct ps);
		/// <summary>
		/// A DC from GetDC, GetDCEx or GetWindowDC must be handed back with ReleaseDC on the same
		/// window.
		/// </summary>
		[DllImport("User32.dll", CharSet = CharSet.Auto)]
		internal static extern IntPtr GetDC(IntPtr hWnd);
		[DllImport("User32.dll", CharSet = CharSet.Auto)]
		internal static extern IntPtr GetDCEx(IntPtr hWnd, IntPtr hrgnClip, uint flags);
		[DllImport("User32.dll", CharSet = CharSet.Auto)]
		internal static extern int ReleaseDC(IntPtr hWnd, IntPtr hDC);
		[DllImport("User32.dll", CharSet = CharSet.Auto)]
		internal static extern int ShowWindow(IntPtr hWnd, short uState);
		[DllImport("User32.dll", CharSet = CharSet.Auto)]
		internal static extern bool MoveWindow(IntPtr hWnd, int x, int y, int nWidth, int nHeight, bool bRepaint);
		[DllImport("User32.dll", CharSet = CharSet.Auto)]
		internal static extern int SetWindowPos(IntPtr hwnd, IntPtr hwndAfter, int x, int y, int cx, int cy, uint flags);
		/// <summary>
		/// The blend is passed as ColorBytes, so its layout must match the four-byte BLENDFUNCTION.
		/// The positions use Point2, and the size uses NativeSize.
		/// </summary>
		[DllImport("User32.dll", CharSet = CharSet.Auto)]
		internal static extern bool UpdateLayeredWindow(IntPtr hdcDest, IntPtr hdcSrc, ref Point2 locDest, ref NativeSize sizeWnd, IntPtr dcSrc, ref Point2 locSrc, int color, ref ColorBytes blend, int dw);
		[DllImport("User32.dll", CharSet = CharSet.Auto)]
		internal static extern bool GetWindowRect(IntPtr hWnd, ref Margins rc);
		[DllImport("User32.dll", CharSet = CharSet.Auto)]
		internal static extern bool ClientToScreen(IntPtr hWnd, ref Point2 lpPoint);
		[DllImport("User32.dll", CharSet = CharSet.Auto)]
		internal static extern bool ScreenToClient(IntPtr hWnd, ref Point2 lpPoint);
		/// <summary>
		/// The Size field must hold the structure's byte size before the call.
		/// </summary>
		[DllImport("User32.dll", CharSet = CharSet.Auto)]
		internal static extern bool TrackMouseEvent(ref TrackMouseEventInfo tm);
		[DllImport("User32.dll", CharSet = CharSet.Auto)]
		internal static extern bool SetWindowRgn(IntPtr hWnd, IntPtr hRgn, bool bRedraw);
		[DllImport("User32.dll", CharSet = CharSet.Auto)]
		internal static extern ushort GetKeyState(int virtKey);
		[DllImport("User32.dll", CharSet = CharSet.Auto)]
		internal static extern IntPtr GetParent(IntPtr hWnd);
		[DllImport("User32.dll", CharSet = CharSet.Auto)]
		internal static extern bool DrawFocusRect(IntPtr hDC, ref Margins rc);
		[DllImport("User32.dll", CharSet = CharSet.Auto)]
		internal static extern bool HideCaret(IntPtr hWnd);
		[DllImport("User32.dll", CharSet = CharSet.Auto)]
		internal static extern bool ShowCaret(IntPtr hWnd);
		/// <summary>
		/// The color comes back as a COLORREF, with red in the low byte, then green and blue.
		/// </summary>
		[DllImport("User32.dll")]
		internal static extern uint GetSysColor(SystemColorIndex nIndex);
		#endregion
	}
}
