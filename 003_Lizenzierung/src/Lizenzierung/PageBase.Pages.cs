using System;
using System.Drawing;
using System.Reflection;
using System.Text;
using System.Windows.Forms;

namespace Lizenzierung
{
    // The other half of PageBase: painting, buttons, child pages, messages and the page helpers.
    internal partial class PageBase
    {
        /// <summary>
        /// paints the background of the page; the content panels of a sidebar page forward to it
        /// </summary>
        protected internal virtual void PaintPage(PaintEventArgs e)
        {
            using (SolidBrush brush = new SolidBrush(this.BackColor))
            {
                e.Graphics.FillRectangle(brush, this.ClientRectangle);
            }
            if (this.BackgroundImage != null)
            {
                e.Graphics.DrawImage(this.BackgroundImage, 0, 0, this.BackgroundImage.Width, this.BackgroundImage.Height);
            }
        }

        /// <summary>
        /// brings the controls of the page up to date after a change
        /// </summary>
        protected internal virtual void UpdateState()
        {
            if (NavigatorValue != null && NavigatorValue.CurrentPage == this)
            {
                NavigatorValue.SetBusy(BusyValue);
            }
        }

        /// <summary>
        /// dims the page while a dialog is shown over it
        /// </summary>
        protected internal virtual void ApplyDimming()
        {
            this.Invalidate(true);
        }

        protected Button CreateButton(string messageId, int left)
        {
            Button button = new Button();
            button.Text = ResourceFormatter.Format(messageId);
            button.FlatStyle = FlatStyle.System;
            button.Size = new Size(95, 26);
            this.AddControl(button, left);
            return button;
        }

        /// <summary>
        /// opens the child page of the given type for the host of this page
        /// </summary>
        public void Show(string childType, PageParameters parameters, bool activateWithBackButton)
        {
            Type type = string.IsNullOrEmpty(childType) ? null : (GetType().Assembly.GetType(childType, false) ?? Type.GetType(childType, false));
            if (type == null || !typeof(PageBase).IsAssignableFrom(type))
            {
                this.ShowError(childType, null, null, DialogOptions.NoError, MessageBoxButtons.OK);
                return;
            }
            PageBase child = (PageBase)Activator.CreateInstance(type, BindingFlags.Instance | BindingFlags.Public | BindingFlags.NonPublic, null, new object[] { HostValue }, null);
            this.Open(child, parameters, activateWithBackButton);
        }

        protected DialogResult ShowMessage(string messageId, string text, string caption, MessageBoxButtons buttons, MessageBoxIcon icon, MessageBoxDefaultButton defaultButton, DialogOptions options, object param)
        {
            NavigatorValue.BeforeDialog();
            if (this.InvokeRequired)
            {
                ShowMessageDelegate showCallback = new ShowMessageDelegate(ShowMessage);
                return (DialogResult)this.Invoke(showCallback, new object[] { messageId, text, caption, buttons, icon, defaultButton, options, param });
            }
            if (messageId != null)
            {
                text = param == null ? ResourceFormatter.Format(messageId) : ResourceFormatter.Format(messageId, new object[] { param });
            }
            MessageDialog box = new MessageDialog(text, caption, buttons, icon, defaultButton, options);
            box.IsEmbedded = true;
            return this.ShowDialog(box);
        }

        /// <summary>
        /// shows the type of the page and of the licence object it belongs to (Ctrl+Alt+F10)
        /// </summary>
        protected void ShowDebugInfo()
        {
            string host = HostValue == null ? "-" : HostValue.GetType().FullName + " " + HostValue.Key;
            this.ShowMessage(GetType().FullName + Environment.NewLine + host, GetType().Name, MessageBoxButtons.OK, MessageBoxIcon.Information);
        }

        /// <summary>
        /// shows the pages opened before this one (Ctrl+Alt+F11)
        /// </summary>
        protected void ShowTrace()
        {
            StringBuilder trace = new StringBuilder();
            foreach (PageBase page in NavigatorValue.History)
            {
                trace.AppendLine(page.GetType().Name);
            }
            trace.Append(GetType().Name);
            this.ShowMessage(trace.ToString(), GetType().Name, MessageBoxButtons.OK, MessageBoxIcon.Information);
        }

        protected void Proceed()
        {
            this.Navigate(LicenseState.Continue);
        }

        protected void Retry()
        {
            this.Navigate(LicenseState.Retry);
        }

        protected void Submit()
        {
            this.Navigate(LicenseState.IDOK);
        }

        protected void Confirm()
        {
            this.Navigate(LicenseState.IDOK);
        }

        protected void RefreshView()
        {
            this.OnChanged(EventArgs.Empty);
        }

        protected void UpdateSelection()
        {
            this.RefreshView();
        }

        protected void UpdateControls()
        {
            this.RefreshView();
        }

        /// <summary>
        /// gets a colour of the theme of the navigator, or the given default
        /// </summary>
        protected Color GetColor(Color defaultColor, string name)
        {
            if (NavigatorValue == null || string.IsNullOrEmpty(name))
            {
                return defaultColor;
            }
            Color color = NavigatorValue.Theme[name];
            return color.IsEmpty ? defaultColor : color;
        }

        protected void SetVisibility(ControlVisibility visibility, params Control[] controls)
        {
            foreach (Control control in controls)
            {
                if (control != null)
                {
                    control.Visible = visibility == ControlVisibility.Shown;
                }
            }
        }
    }

    /// <summary>
    /// visibility that SetVisibility gives to controls (the values of VisibilityMode)
    /// </summary>
    internal enum ControlVisibility
    {
        Hidden = VisibilityMode.Hidden,
        Shown = VisibilityMode.Shown
    }
}
