/*
 * Shows activation progress on a wizard page with a progress bar, a status label, and a hidden
 * error panel and hint label. OnStartActivation and ShowFinishedState change the cancel button
 * text and the state of the page's controls, and start or stop the progress display.
 * OnStartActivation then calls OnActivate. PendingOperation holds one session and its result.
 */
using System;

using System.ComponentModel;
using System.Drawing;

using System.Windows.Forms;

namespace Lizenzierung
{
    internal partial class LicenseProgressForm : PageBase
	{
		protected override void Dispose(bool disposing)
		{
			base.Dispose (disposing);
		}

		private void InitializeComponent()
		{
            progressBar = new ProgressBar();
            statusLabel = new StyledLabel();
            errorPanel = new Panel();
            iconBox = new PictureBox();
            retryButton = new Button();
            messageLabel = new StyledLabel();
            hintLabel = new StyledLabel();
            errorPanel.SuspendLayout();
            this.SuspendLayout();
            //
            // progressBar
            //
            progressBar.Location = new Point(146, 160);
            progressBar.Maximum = 10;
            progressBar.Name = "cwn";
            progressBar.Size = new Size(392, 23);
            progressBar.TabIndex = 0;
            //
            // statusLabel
            //
            statusLabel.AutoSize = true;
            statusLabel.Cursor = Cursors.Default;
            statusLabel.Location = new Point(143, 131);
            statusLabel.Name = "cwo";
            statusLabel.Size = new Size(4, 17);
            statusLabel.TabIndex = 1;
            statusLabel.AutoWrap = true;
            statusLabel.BackColor = Color.Transparent;
            //
            // errorPanel
            //
            errorPanel.BackColor = Color.Transparent;
            errorPanel.Controls.Add(iconBox);
            errorPanel.Controls.Add(retryButton);
            errorPanel.Controls.Add(messageLabel);
            errorPanel.Location = new Point(146, 212);
            errorPanel.Name = "cwp";
            errorPanel.Size = new Size(395, 116);
            errorPanel.TabIndex = 3;
            errorPanel.Visible = false;
            //
            // iconBox
            //
            iconBox.Location = new Point(0, 0);
            iconBox.Name = "cws";
            iconBox.Size = new Size(48, 48);
            iconBox.TabIndex = 6;
            iconBox.TabStop = false;
            //
            // retryButton
            //
            retryButton.Location = new Point(297, 88);
            retryButton.Name = "cwr";
            retryButton.Size = new Size(95, 26);
            retryButton.TabIndex = 5;
            retryButton.Text = "OK";
            retryButton.FlatStyle = FlatStyle.System;
            retryButton.Click += new EventHandler(this.Z);
            //
            // messageLabel
            //
            messageLabel.Cursor = Cursors.Default;
            messageLabel.Location = new Point(54, 0);
            messageLabel.Name = "cwq";
            messageLabel.Size = new Size(341, 72);
            messageLabel.TabIndex = 2;
            messageLabel.AutoWrap = true;
            //
            // hintLabel
            //
            hintLabel.AutoSize = true;
            hintLabel.Cursor = Cursors.Default;
            hintLabel.Location = new Point(144, 131);
            hintLabel.Name = "cwt";
            hintLabel.Size = new Size(122, 17);
            hintLabel.TabIndex = 4;
            hintLabel.Text = "Schlüssel anhängen...";
            hintLabel.AutoWrap = true;
            hintLabel.Visible = false;
            hintLabel.BackColor = Color.Transparent;
            //
            // LicenseProgressForm
            //
            this.Controls.Add(hintLabel);
            this.Controls.Add(errorPanel);
            this.Controls.Add(statusLabel);
            this.Controls.Add(progressBar);
            this.Name = "AAD";
            errorPanel.ResumeLayout(false);
            this.ResumeLayout(false);
            this.PerformLayout();

		}

		private void ShowFinishedState()
		{
			cancelButton.Text = ResourceFormatter.T("Abbruch", new object[0]);
			AAAAH cb = AAAAH.ahn;
			Control[] @as = new Control[3];
			@as[0] = errorPanel;
			@as[1] = actionButton;
			@as[2] = closeButton;
			this.T(cb, @as);
			actionButton.Select();
			progressBar.Style = ProgressBarStyle.Blocks;
		}

		private void OnActionClick(object @as, EventArgs by)
		{
			this.Navigate(LicenseState.aib);
		}

		private void OnCloseClick(object @as, EventArgs by)
		{
			this.Navigate(LicenseState.air);
		}

		private void OnStartActivation(object @as, EventArgs by)
		{
			cancelButton.Text = ResourceFormatter.T("Aktivieren", new object[0]);
			AAAAH ce = AAAAH.aho;
			Control[] cb = new Control[3];
			cb[0] = errorPanel;
			cb[1] = actionButton;
			cb[2] = closeButton;
			this.T(ce, cb);
			// With no timer set, a marquee bar shows activity without step counts.
			// ShowFinishedState sets the bar back to Blocks.
			if (progressTimer != null)
			{
				progressTimer.Enabled = true;
			}
			else
			{
				progressBar.Style = ProgressBarStyle.Marquee;
			}
			this.OnActivate();
		}

		protected internal override void OnSafeToChange(bool safeToChange)
		{
			base.OnSafeToChange(safeToChange);
			// Activation starts again only when ShowHeaderValue is set and the page has just
			// become safe to change. Otherwise only the base handling runs.
			if (ShowHeaderValue && safeToChange)
			{
				this.OnActivate();
			}
		}

		private sealed class PendingOperation
		{
			public PendingOperation(LicensedProduct limit, EvaluationContext context, EventHandler completed)
			{
				// result stays cxf until OnCompleted overwrites it with the session's result.
				result = ConnectionState.cxf;
				this.completed = completed;
				operation = limit.CreateSession(context, true, new EventHandler(this.OnCompleted));
			}

			public void OnCompleted(object @as, EventArgs by)
			{
				// The result is stored before the outside handler runs, so that handler can
				// already read it from result.
				result = operation.GetResult();
				if (completed != null)
				{
					completed(@as, by);
				}
			}

			internal ValidationThread operation;

			internal ConnectionState result;

			internal EventHandler completed;
		}

		private LicenseProgressForm.PendingOperation[] pendingOperations;

		internal XmlPersistable[] stepItems;

		internal Timer progressTimer;

		internal Button cancelButton;

		internal Button closeButton;

		internal Button actionButton;

		internal bool isMarquee;

		internal ProgressBar progressBar;

		internal StyledLabel statusLabel;

		internal Panel errorPanel;

		internal StyledLabel messageLabel;

		internal Button retryButton;

		internal PictureBox iconBox;

		internal StyledLabel hintLabel;
	}
}
