using System;
using System.Drawing;
using System.Windows.Forms;


namespace Lizenzierung
{
	/// <summary>
	/// Internal <see cref="System.Windows.Forms.Control"/> which can host a nested browser
	/// control and a caption label. Derived from the <see cref="Control"/> class.
	/// </summary>
	internal class CaptionedPanel : System.Windows.Forms.Control
	{
		private const uint WM_PRINT = 0x0317;

		internal WebBrowserHost Host;
		internal Label Caption;
		internal bool UseNativeRefresh;
		internal bool RepaintPending;
		/// <summary>
		/// Initializes a new instance of the <see cref="CaptionedPanel"/> class.
		/// </summary>
		public CaptionedPanel()
		{
			SetStyle(ControlStyles.SupportsTransparentBackColor, true);
		}
		/// <summary>
		/// Releases the unmanaged resources used by the <see cref="Control"/> and optionally releases the managed resources.
		/// </summary>
		/// <param name="disposing">true to release both managed and unmanaged resources; false to release only unmanaged resources. </param>
		protected override void Dispose(bool disposing)
		{
			base.Dispose(disposing);
			if (Host != null) 
			{
				try
				{
					Host.Dispose();
					Host = null;
				}
				catch {}
			}
			if (Caption != null)
	{
		Caption.Dispose();
		Caption = null;
	}
		}
		private void InitializeLabelControl()
		{
			if (Caption == null)
			{
				Caption = new StyledLabel();
				Caption.BackColor = BackColor;
				Caption.ForeColor = ForeColor;
				Caption.Font = Font;
				Caption.Dock = DockStyle.Fill;
				this.Controls.Add(Caption);
			}
		}
		/// <summary>
		/// Processes Windows messages.
		/// </summary>
		/// <param name="m"></param>
		protected override void WndProc(ref Message m)
		{
			if (m.Msg == WM_PRINT)
			{
				RepaintPending = true;
			}
			base.WndProc(ref m);
		}
		/// <summary>
		/// Raises the Paint event.
		/// </summary>
		protected override void OnPaint(PaintEventArgs e)
		{
			base.OnPaint(e);
			if (RepaintPending)
			{
				if (UseNativeRefresh)
				{
					IntPtr hdc = e.Graphics.GetHdc();
					NativeFileApi.SendMessage(Host.Handle, WM_PRINT, hdc, (System.IntPtr)22);
					e.Graphics.ReleaseHdc(hdc);
				}
				RepaintPending = false;
			}

			if (DesignMode)
			{
				if (SystemHelper.IsUrl(Text))
				{
					using (SolidBrush destbrush = new SolidBrush(ForeColor))
					{
						e.Graphics.DrawString("Control", Font, destbrush, 0, 0, StringFormat.GenericDefault);
					}
				}
				else
				{
					using (SolidBrush destbrush = new SolidBrush(ForeColor))
					{
						e.Graphics.DrawString(Text, Font, destbrush, new RectangleF(0f, 0f, Width, Height), StringFormat.GenericDefault);
					}
				}
			}
		}
		/// <summary>
		/// Raises a change in the <see cref="ForeColor"/> event
		/// </summary>
		/// <param name="e"></param>
		protected override void OnForeColorChanged(EventArgs e)
		{
			if (Caption != null)
			{
				Caption.ForeColor = this.ForeColor;
			}
			base.OnForeColorChanged (e);
		}
		/// <summary>
		/// Raises a change in the <see cref="Font"/> event
		/// </summary>
		/// <param name="e"></param>
		protected override void OnFontChanged(EventArgs e)
		{
			if (Caption != null)
			{
				Caption.Font = this.Font;
			}
			base.OnFontChanged (e);
		}
	}
}
