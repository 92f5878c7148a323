/*
 * Hosts one licence page at a time in a fixed dialog and routes the page's result. Open mounts a
 * page into PageArea and either keeps the previous page on History, for a child, or disposes it.
 * Navigate returns to the parent page, handing it the result; with no parent it raises Navigated,
 * or, with no handler, closes the form with OK or Cancel. Mounting a page clears the header and
 * the button bar, so a page's Run must add its buttons again. Key presses and the evaluation
 * context are passed on to the current page.
 */
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;

namespace Lizenzierung
{
    /// <summary>
    /// The wizard host of the licence pages: a header with text, the page, and a bar with the page's buttons.
    /// A page reports its result with Navigate; a child page returns to the page that opened it.
    /// </summary>
    internal class PageNavigator : Form
    {
        internal readonly Panel Header;
        internal readonly StyledLabel HeaderLabel;
        internal readonly StyledLabel DetailLabel;
        internal readonly Panel PageArea;
        internal readonly FlowLayoutPanel ButtonBar;
        /// <summary>
        /// Pages that opened a child page; the top one is the page Navigate returns to.
        /// </summary>
        internal readonly Stack<PageBase> History = new Stack<PageBase>();
        /// <summary>
        /// Null until the first Open.
        /// </summary>
        internal PageBase CurrentPage;
        internal EvaluationContext ContextValue;
        internal ColorDefaults ThemeValue;
        /// <summary>
        /// The last target given to Navigate.
        /// </summary>
        internal LicenseState Result;

        /// <summary>
        /// occurs when the page opened by the host has navigated (Result holds where to)
        /// </summary>
        public event EventHandler<PageEventArgs> Navigated;

        public PageNavigator()
        {
            this.Text = "";
            this.FormBorderStyle = FormBorderStyle.FixedDialog;
            this.MaximizeBox = false;
            this.StartPosition = FormStartPosition.CenterScreen;
            this.KeyPreview = true;

            Header = new Panel();
            Header.Dock = DockStyle.Top;
            // The header stays collapsed until SetText gives it text.
            Header.Height = 0;
            Header.BackColor = Color.White;
            HeaderLabel = new StyledLabel();
            HeaderLabel.Font = new Font(this.Font, FontStyle.Bold);
            HeaderLabel.SetBounds(12, 8, 660, 18);
            DetailLabel = new StyledLabel();
            DetailLabel.SetBounds(24, 28, 648, 30);
            Header.Controls.Add(DetailLabel);
            Header.Controls.Add(HeaderLabel);

            PageArea = new Panel();
            PageArea.Dock = DockStyle.Fill;

            ButtonBar = new FlowLayoutPanel();
            ButtonBar.Dock = DockStyle.Bottom;
            ButtonBar.Height = 42;
            ButtonBar.Padding = new Padding(8, 8, 8, 0);
            ButtonBar.FlowDirection = FlowDirection.LeftToRight;

            // PageArea is added first so it is docked last and fills only the space that Header
            // and ButtonBar leave.
            this.Controls.Add(PageArea);
            this.Controls.Add(ButtonBar);
            this.Controls.Add(Header);
            // 421 pixels for header and page plus the 42-pixel bar gives a client height of 463.
            this.ClientSize = new Size(684, 421 + ButtonBar.Height);
            // KeyPreview lets the form see keys before the focused control, so page shortcuts work
            // from any field.
            this.KeyDown += new KeyEventHandler(OnKeyDown);
        }

        public EvaluationContext Context
        {
            get
            {
                return ContextValue;
            }
            set
            {
                ContextValue = value;
                // Pages opened later receive the context from Open instead.
                if (CurrentPage != null)
                {
                    CurrentPage.OnContextLoaded(value);
                }
            }
        }

        public ColorDefaults Theme
        {
            get
            {
                if (ThemeValue == null)
                {
                    ThemeValue = new ColorDefaults(ColorDefaults.DefaultBaseColor);
                }
                return ThemeValue;
            }
        }

        /// <summary>
        /// shows the page; a child page returns to the current page when it navigates
        /// </summary>
        public void Open(PageBase page, bool child)
        {
            // A child's parent is kept alive on History so it can be shown again; any other
            // previous page is disposed.
            if (CurrentPage != null)
            {
                PageArea.Controls.Remove(CurrentPage);
                if (child)
                {
                    History.Push(CurrentPage);
                }
                else
                {
                    CurrentPage.Dispose();
                }
            }
            // Mount comes first because it sets NavigatorValue and empties the button bar, both of
            // which the page's Run relies on when it adds buttons.
            this.Mount(page);
            page.Run();
            page.ApplyDimming();
            if (ContextValue != null)
            {
                page.OnContextLoaded(ContextValue);
            }
            this.OnSafeToChange();
        }

        private void Mount(PageBase page)
        {
            this.ResetControls();
            this.SetText(null, null);
            CurrentPage = page;
            page.NavigatorValue = this;
            page.Dock = DockStyle.Fill;
            PageArea.Controls.Add(page);
        }

        private void OnSafeToChange()
        {
            // Before the form is shown there is no handle to post to; OnShown sends the
            // notification then.
            if (this.Visible && this.IsHandleCreated)
            {
                this.BeginInvoke(new MethodInvoker(this.NotifySafeToChange));
            }
        }

        private void NotifySafeToChange()
        {
            if (CurrentPage != null)
            {
                CurrentPage.OnSafeToChange(true);
            }
        }

        protected override void OnShown(EventArgs e)
        {
            base.OnShown(e);
            this.NotifySafeToChange();
        }

        /// <summary>
        /// takes the result of the current page: back to the page that opened it, or to the host
        /// </summary>
        public void Navigate(LicenseState target)
        {
            // Calls from other threads are posted to the UI thread, so Result is not yet set when
            // the call returns there.
            if (this.InvokeRequired)
            {
                this.BeginInvoke(new Action<LicenseState>(this.Navigate), target);
                return;
            }
            Result = target;
            // Returning to a parent re-runs its Run, which rebuilds its buttons, and then
            // OnActivate; for ProgressPage this restarts the check.
            if (History.Count > 0)
            {
                PageBase page = CurrentPage;
                PageBase parent = History.Pop();
                if (parent.ResultHandlerValue != null)
                {
                    parent.ResultHandlerValue.Result = target;
                }
                PageArea.Controls.Remove(page);
                page.Dispose();
                this.Mount(parent);
                parent.Run();
                parent.OnActivate();
                return;
            }
            // A Navigated handler takes over the result, and the form stays open.
            if (Navigated != null)
            {
                PageEventArgs args = new PageEventArgs();
                args.Page = CurrentPage;
                args.Host = CurrentPage == null ? null : CurrentPage.Host;
                args.Context = ContextValue;
                Navigated(this, args);
                return;
            }
            // Example: IDOK combined with RequiresElevation is masked to IDOK and gives OK;
            // Continue or Retry gives Cancel.
            this.DialogResult = (target & ~LicenseState.RequiresElevation) == LicenseState.IDOK ? DialogResult.OK : DialogResult.Cancel;
            this.Close();
        }

        public void AddControl(Control control, int left)
        {
            // A negative left gives the default margin of 6, for example the -1 that ProgressPage
            // passes.
            control.Margin = new Padding(left < 0 ? 6 : left, 0, 0, 0);
            ButtonBar.Controls.Add(control);
        }

        public void ResetControls()
        {
            // Both are cleared so the form does not keep buttons that are about to be disposed.
            this.AcceptButton = null;
            this.CancelButton = null;
            // Disposing a control removes it from ButtonBar.Controls, so the count falls with each
            // pass.
            while (ButtonBar.Controls.Count > 0)
            {
                ButtonBar.Controls[0].Dispose();
            }
        }

        public void SetText(string label, string detail)
        {
            HeaderLabel.Text = label;
            DetailLabel.Text = detail;
            Header.Height = string.IsNullOrEmpty(label) && string.IsNullOrEmpty(detail) ? 0 : 64;
        }

        public void SetBusy(bool busy)
        {
            // While busy, the whole bar is disabled and the wait cursor shows.
            ButtonBar.Enabled = !busy;
            this.UseWaitCursor = busy;
        }

        /// <summary>
        /// dims the current page before a dialog is shown over it
        /// </summary>
        public void BeforeDialog()
        {
            // When posted from another thread, the dimming may happen after the caller has moved
            // on.
            if (this.InvokeRequired)
            {
                this.BeginInvoke(new MethodInvoker(this.BeforeDialog));
                return;
            }
            if (CurrentPage != null)
            {
                CurrentPage.ApplyDimming();
            }
        }

        public DialogResult ShowDialog(Form form)
        {
            // The navigator is the owner, so the dialog stays modal over it.
            return form.ShowDialog(this);
        }

        private void OnKeyDown(object sender, KeyEventArgs e)
        {
            if (CurrentPage != null)
            {
                CurrentPage.OnShortcutKey(sender, e);
            }
        }
    }
}
