using System;
using System.Windows.Forms;

namespace Lizenzierung
{
    // The buttons of ProgressPage and the check it runs: the licensed product of the page is evaluated in the
    // background (LicensedProduct.CreateSession) and its result is shown by OnStateTick.
    internal partial class ProgressPage
    {
        protected internal override void Run()
        {
            ActionButton = CreateButton(string.Empty, -1);
            ActionButton.Click += new EventHandler(this.OnElevateClick);
            ActionButton.Visible = false;

            BackButton = CreateButton(string.Empty, -1);
            BackButton.Click += new EventHandler(this.OnRestartClick);
            BackButton.Visible = false;

            NextButton = CreateButton(StringTable.Get(984), 30);
            NextButton.Click += new EventHandler(this.OnCancelClick);
            NavigatorValue.CancelButton = NextButton;
        }

        /// <summary>
        /// starts the check
        /// </summary>
        protected internal override void OnActivate()
        {
            base.OnActivate();
            Workflow = null;
            WaitLabel.Visible = false;
            StatusLabel.Visible = true;
            if (PollTimer != null)
            {
                PollTimer.Enabled = true;
            }
            ((LicensedProduct)HostValue).CreateSession(NavigatorValue.Context, true, new EventHandler(this.OnCheckCompleted));
        }

        /// <summary>
        /// occurs on the thread of the check when it has ended
        /// </summary>
        internal void OnCheckCompleted(object sender, EventArgs e)
        {
            Workflow = (ValidationThread)sender;
            if (this.IsHandleCreated)
            {
                this.BeginInvoke(new EventHandler(this.OnCheckEnded), new object[] { sender, e });
            }
        }

        private void OnCheckEnded(object sender, EventArgs e)
        {
            if (PollTimer != null)
            {
                PollTimer.Enabled = false;
            }
            this.OnStateTick(sender, e);
        }

        /// <summary>
        /// occurs when the check installs what it has received
        /// </summary>
        private void ShowInstalling()
        {
            StatusLabel.Visible = false;
            WaitLabel.Visible = true;
        }

        private void OnRetryClick(object sender, EventArgs e)
        {
            this.Retry();
        }

        /// <summary>
        /// moves the progress bar where there is no marquee style
        /// </summary>
        private void OnAnimationTick(object sender, EventArgs e)
        {
            Progress.Value = (Progress.Value + 1) % (Progress.Maximum + 1);
        }
    }
}
