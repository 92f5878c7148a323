/*
 * A page that shows progress while a ValidationThread check runs. A state tick polls the result
 * and either navigates away, switches to an installing view, or shows the error panel with a retry
 * button. The marquee progress bar is used when the platform supports it, with a timer-driven
 * animation as the fallback. A restart hides the error controls, starts the animation again and
 * calls OnActivate.
 */
using System;
using System.ComponentModel;
using System.ComponentModel.Design;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Drawing.Printing;
using System.Reflection;
using System.Windows.Forms;
using System.Windows.Forms.Design;

namespace Lizenzierung
{
    internal partial class ProgressPage : PageBase
    {
        /// <summary>
        /// Must be set before OnStateTick runs, because the tick calls GetResult on it with no null
        /// check.
        /// </summary>
        internal ValidationThread Workflow;

        /// <summary>
        /// animation timer
        /// </summary>
        internal System.Windows.Forms.Timer PollTimer;

        internal System.Windows.Forms.Button NextButton;

        internal System.Windows.Forms.Button BackButton;

        internal System.Windows.Forms.Button ActionButton;

        internal System.Windows.Forms.ProgressBar Progress;

        internal StyledLabel StatusLabel;

        internal System.Windows.Forms.Panel ErrorPanel;

        internal StyledLabel ErrorLabel;

        internal System.Windows.Forms.Button RetryButton;

        internal System.Windows.Forms.PictureBox ErrorIcon;

        internal StyledLabel WaitLabel;

        public ProgressPage(LicenseDocument limit) : base(limit)
        {
            this.InitializeComponent();

            // If the Marquee style throws, a one-second timer is created instead to drive
            // OnAnimationTick. PollTimer stays null whenever marquee works, and later code
            // branches on that null.
            try
            {
                Progress.Style = ProgressBarStyle.Marquee;
            }
            catch
            {
                // we don't have fancy marquee progress, so we need to do the animating ourselves
                PollTimer = new System.Windows.Forms.Timer();
                PollTimer.Interval = 1000;
                PollTimer.Tick += new EventHandler(OnAnimationTick);
            }

            // set icon
            ErrorIcon.Image = ImageResources.Bitmap02;
        }

        protected override void Dispose(bool disposing)
        {
            base.Dispose(disposing);
        }

        private void InitializeComponent()
        {
            this.Progress = new System.Windows.Forms.ProgressBar();
            this.StatusLabel = new StyledLabel();
            this.ErrorPanel = new System.Windows.Forms.Panel();
            this.ErrorIcon = new System.Windows.Forms.PictureBox();
            this.RetryButton = new System.Windows.Forms.Button();
            this.ErrorLabel = new StyledLabel();
            this.WaitLabel = new StyledLabel();
            this.ErrorPanel.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)this.ErrorIcon).BeginInit();
            this.SuspendLayout();
            //
            // Progress
            //
            this.Progress.Location = new System.Drawing.Point(146, 160);
            this.Progress.Maximum = 10;
            this.Progress.Name = StringTable.Get(972);
            this.Progress.Size = new System.Drawing.Size(392, 23);
            this.Progress.TabIndex = 0;
            //
            // StatusLabel
            //
            this.StatusLabel.AutoSize = true;
            this.StatusLabel.BackColor = System.Drawing.Color.Transparent;
            this.StatusLabel.Cursor = System.Windows.Forms.Cursors.Default;
            this.StatusLabel.Location = new System.Drawing.Point(147, 131);
            this.StatusLabel.Name = StringTable.Get(973);
            this.StatusLabel.Size = new System.Drawing.Size(0, 13);
            this.StatusLabel.TabIndex = 1;
            this.StatusLabel.Parameter = null;
            this.StatusLabel.AutoWrap = true;
            //
            // ErrorPanel
            //
            this.ErrorPanel.BackColor = System.Drawing.Color.Transparent;
            this.ErrorPanel.Controls.Add(this.ErrorIcon);
            this.ErrorPanel.Controls.Add(this.RetryButton);
            this.ErrorPanel.Controls.Add(this.ErrorLabel);
            this.ErrorPanel.Location = new System.Drawing.Point(146, 212);
            this.ErrorPanel.Name = StringTable.Get(974);
            this.ErrorPanel.Size = new System.Drawing.Size(395, 116);
            this.ErrorPanel.TabIndex = 3;
            this.ErrorPanel.Visible = false;
            //
            // ErrorIcon
            //
            this.ErrorIcon.Location = new System.Drawing.Point(0, 0);
            this.ErrorIcon.Name = StringTable.Get(975);
            this.ErrorIcon.Size = new System.Drawing.Size(48, 48);
            this.ErrorIcon.TabIndex = 6;
            this.ErrorIcon.TabStop = false;
            //
            // RetryButton
            //
            this.RetryButton.FlatStyle = System.Windows.Forms.FlatStyle.System;
            this.RetryButton.Location = new System.Drawing.Point(297, 88);
            this.RetryButton.Name = StringTable.Get(976);
            this.RetryButton.Size = new System.Drawing.Size(95, 26);
            this.RetryButton.TabIndex = 5;
            this.RetryButton.Text = StringTable.Get(977);
            this.RetryButton.Click += new EventHandler(this.OnRetryClick);
            //
            // ErrorLabel
            //
            this.ErrorLabel.Cursor = System.Windows.Forms.Cursors.Default;
            this.ErrorLabel.Location = new System.Drawing.Point(54, 0);
            this.ErrorLabel.Name = StringTable.Get(978);
            this.ErrorLabel.Size = new System.Drawing.Size(341, 72);
            this.ErrorLabel.TabIndex = 2;
            this.ErrorLabel.Text = StringTable.Get(979);
            this.ErrorLabel.Parameter = null;
            this.ErrorLabel.AutoWrap = true;
            //
            // WaitLabel
            //
            this.WaitLabel.AutoSize = true;
            this.WaitLabel.BackColor = System.Drawing.Color.Transparent;
            this.WaitLabel.Cursor = System.Windows.Forms.Cursors.Default;
            this.WaitLabel.Location = new System.Drawing.Point(147, 131);
            this.WaitLabel.Name = StringTable.Get(980);
            this.WaitLabel.Size = new System.Drawing.Size(115, 15);
            this.WaitLabel.TabIndex = 4;
            this.WaitLabel.Text = StringTable.Get(981);
            this.WaitLabel.Parameter = null;
            this.WaitLabel.AutoWrap = true;
            this.WaitLabel.Visible = false;
            //
            // ProgressPage
            //
            this.Controls.Add(this.WaitLabel);
            this.Controls.Add(this.ErrorPanel);
            this.Controls.Add(this.StatusLabel);
            this.Controls.Add(this.Progress);
            this.Name = StringTable.Get(982);
            this.ErrorPanel.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)this.ErrorIcon).EndInit();
            this.ResumeLayout(false);
            this.PerformLayout();
        }

        /// <summary>
        /// occurs when the timer determines we have to show new information
        /// </summary>
        private void OnStateTick(object sender, EventArgs e)
        {
            // A page without a parent is no longer shown, so the tick does nothing.
            if (this.Parent == null)
            {
                return;
            }
            ConnectionState state = Workflow.GetResult();
            // Installing and all unknown states update the UI through BeginInvoke, which queues
            // the work and returns at once. Ready navigates with IDIGNORE and Stopped with
            // IDABORT, both called directly.
            switch (state)
            {
                case ConnectionState.Installing:
                    this.BeginInvoke(new MethodInvoker(this.ShowInstalling));
                    break;
                case ConnectionState.Ready:
                    this.Navigate(LicenseState.IDIGNORE);
                    break;
                case ConnectionState.Stopped:
                    this.Navigate(LicenseState.IDABORT);
                    break;
                default:
                    this.BeginInvoke(new MethodInvoker(this.ShowFailure));
                    break;
            }
        }

        /// <summary>
        /// occurs when the check has failed
        /// </summary>
        private void ShowFailure()
        {
            // Shows the error panel and buttons, gives focus to ActionButton, and changes the
            // style to Blocks, which stops the marquee animation.
            NextButton.Text = ResourceFormatter.Format(StringTable.Get(985));
            this.SetVisibility((ControlVisibility)VisibilityMode.Shown, ErrorPanel, ActionButton, BackButton);
            ActionButton.Select();
            Progress.Style = ProgressBarStyle.Blocks;
        }

        /// <summary>
        /// occurs when restarting the check
        /// </summary>
        private void OnRestartClick(object sender, EventArgs e)
        {
            // Undoes ShowFailure: it hides the error controls and restarts either the timer or the
            // marquee, depending on which one the constructor set up. It then calls OnActivate to
            // run the check again.
            NextButton.Text = ResourceFormatter.Format(StringTable.Get(984));
            this.SetVisibility((ControlVisibility)VisibilityMode.Hidden, ErrorPanel, ActionButton, BackButton);
            if (PollTimer != null)
            {
                PollTimer.Enabled = true;
            }
            else
            {
                Progress.Style = ProgressBarStyle.Marquee;
            }
            this.OnActivate();
        }

        private void OnElevateClick(object sender, EventArgs e)
        {
            // The two flags are combined, so this asks for OK together with RequiresElevation.
            this.Navigate(LicenseState.IDOK | LicenseState.RequiresElevation);
        }

        private void OnCancelClick(object sender, EventArgs e)
        {
            this.Navigate(LicenseState.IDABORT);
        }

        protected internal override void OnSafeToChange(bool safeToChange)
        {
            base.OnSafeToChange(safeToChange);
            // The page re-activates only when the header is shown and the change is safe.
            if (ShowHeaderValue)
            {
                if (safeToChange)
                {
                    this.OnActivate();
                }
            }
        }
    }
}
