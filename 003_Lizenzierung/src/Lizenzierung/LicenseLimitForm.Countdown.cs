using System;
using System.Windows.Forms;

namespace Lizenzierung
{
    // The buttons and the countdown of LicenseLimitForm: continuing is offered once the countdown has run out.
    internal partial class LicenseLimitForm
    {
        /// <summary>
        /// seconds the page counts down before it offers to continue
        /// </summary>
        internal const int CountdownSeconds = 10;

        protected internal override void Run()
        {
            Button retryButton = CreateButton(string.Empty, -1);
            retryButton.Click += new EventHandler(this.OnRetryClick);

            SecondaryButton = CreateButton(string.Empty, -1);
            SecondaryButton.Click += new EventHandler(this.OnProceedClick);

            Button cancelButton = CreateButton(global::Strings.Get(985), 30);
            cancelButton.Click += new EventHandler(this.OnCancelClick);
            NavigatorValue.CancelButton = cancelButton;
        }

        protected internal override void OnSafeToChange(bool safeToChange)
        {
            base.OnSafeToChange(safeToChange);
            if (safeToChange)
            {
                this.OnActivate();
            }
        }

        /// <summary>
        /// (re)starts the countdown
        /// </summary>
        protected internal override void OnActivate()
        {
            base.OnActivate();
            RemainingSeconds = CountdownSeconds;
            if (RefreshTimer == null)
            {
                RefreshTimer = new Timer();
                RefreshTimer.Interval = 1000;
                RefreshTimer.Tick += new EventHandler(this.OnRefreshTick);
            }
            RefreshTimer.Start();
            RefreshView();
        }

        internal void OnRefreshTick(object sender, EventArgs e)
        {
            if (RemainingSeconds > 0)
            {
                RemainingSeconds--;
            }
            if (RemainingSeconds == 0)
            {
                RefreshTimer.Stop();
            }
            RefreshView();
        }

        /// <summary>
        /// shows the remaining seconds on the continue button, which is enabled when they have run out
        /// </summary>
        protected internal override void UpdateState()
        {
            base.UpdateState();
            if (SecondaryButton != null)
            {
                SecondaryButton.Enabled = RemainingSeconds == 0;
                SecondaryButton.Text = RemainingSeconds > 0 ? RemainingSeconds.ToString() : ResourceFormatter.Format(global::Strings.Get(1237));
            }
        }
    }
}
