/*
 * Builds a license-limit page on a sidebar page. The sidebar holds a navigation menu and an exit
 * button, and the content panel holds a logo that fills it, with labels placed over it. Layout is
 * suspended on the sidebar, the content panel and the page while controls are set up, then resumed
 * at the end. Click handlers forward to base navigation or page methods. F6 acts like the exit
 * button, and ApplyDimming sets the info text's alpha to 128 of 255.
 */
namespace Lizenzierung {
	//--
	//-- Licence limit page
	//--
	internal partial class LicenseLimitForm : SidebarPage {
		//--
		//-- Controls
		//--
		internal OffsetPictureBox LogoBox;
		internal StyledLabel TitleLabel;
		internal System.Windows.Forms.Button ExitButton;
		internal StyledLabel StatusLabel;
		internal StyledLabel MessageLabel;
		internal NavigationMenu MenuPanel;
		internal StyledLabel InfoLabel;
		internal System.Windows.Forms.Timer RefreshTimer;
		internal int RemainingSeconds;
		internal System.Windows.Forms.Button SecondaryButton;
		//--
		//-- Constructor
		//--
		public LicenseLimitForm(LicenseFeature limit) : base(limit) {
			// Only this constructor builds the controls; the parameterless one passes null to the
			// base and leaves every control field null.
			InitializeComponent();
		}
		//--
		//-- Constructor
		//--
		[System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
		public LicenseLimitForm() : base(null) {
		}
		//--
		//-- Dispose
		//--
		protected override void Dispose(bool disposing) {
			//--
			if (RefreshTimer != null) {
				// The timer is released whether or not disposing is true, and before the base
				// disposes the page.
				RefreshTimer.Dispose();
			}
			//--
			base.Dispose(disposing);
		}
		//--
		//-- Initialize component
		//--
		private void InitializeComponent() {
			//--
			TextStyle 
				titleStyle = new TextStyle(),
				infoStyle = new TextStyle();
			//--
			LogoBox = new OffsetPictureBox();
			TitleLabel = new StyledLabel();
			ExitButton = new System.Windows.Forms.Button();
			MessageLabel = new StyledLabel();
			StatusLabel = new StyledLabel();
			MenuPanel = new NavigationMenu();
			InfoLabel = new StyledLabel();
			//--
			Sidebar.SuspendLayout();
			ContentPanel.SuspendLayout();
			//--
			this.SuspendLayout();
			//--
			Sidebar.Controls.Add(MenuPanel);
			Sidebar.Controls.Add(ExitButton);
			Sidebar.Location = new System.Drawing.Point(0, 0);
			Sidebar.Size = new System.Drawing.Size(170, 421);
			//--
			Sidebar.Controls.SetChildIndex(ExitButton, 0);
			Sidebar.Controls.SetChildIndex(MenuPanel, 0);
			//--
			ContentPanel.Controls.Add(InfoLabel);
			ContentPanel.Controls.Add(StatusLabel);
			ContentPanel.Controls.Add(MessageLabel);
			ContentPanel.Controls.Add(TitleLabel);
			ContentPanel.Controls.Add(LogoBox);
			ContentPanel.Location = new System.Drawing.Point(170, 0);
			ContentPanel.Size = new System.Drawing.Size(514, 421);
			//--
			LogoBox.BackColor = System.Drawing.Color.Transparent;
			LogoBox.Dock = System.Windows.Forms.DockStyle.Fill;
			LogoBox.Location = new System.Drawing.Point(0, 0);
			//--
			LogoBox.Name = global::Strings.Get(1316);
			//--
			LogoBox.OffsetBackground = false;
			LogoBox.Size = new System.Drawing.Size(514, 421);
			LogoBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage;
			LogoBox.TabIndex = 0;
			LogoBox.TabStop = false;
			//--
			TitleLabel.BackColor = System.Drawing.Color.Transparent;
			TitleLabel.Cursor = System.Windows.Forms.Cursors.Default;
			//--
			titleStyle.ShadowOffset = 8;
			//--
			TitleLabel.Style = titleStyle;
			//--
			TitleLabel.Font = new System.Drawing.Font(global::Strings.Get(1317), 18F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, (byte) 0);
			//--
			TitleLabel.Location = new System.Drawing.Point(40, 48);
			//--
			TitleLabel.Name = global::Strings.Get(1318);
			//--
			TitleLabel.Size = new System.Drawing.Size(452, 87);
			TitleLabel.TabIndex = 1;
			//--
			TitleLabel.Text = global::Strings.Get(1319);
			TitleLabel.TextAlign = System.Drawing.ContentAlignment.BottomLeft;
			//--
			TitleLabel.HintText = null;
			TitleLabel.Emphasized = false;
			//--
			ExitButton.Anchor = System.Windows.Forms.AnchorStyles.Bottom | System.Windows.Forms.AnchorStyles.Left;
			ExitButton.Location = new System.Drawing.Point(20, 364);
			//--
			ExitButton.Name = global::Strings.Get(1003);
			//--
			ExitButton.Size = new System.Drawing.Size(130, 23);
			ExitButton.TabIndex = 3;
			//--
			ExitButton.Text = global::Strings.Get(1004);
			ExitButton.FlatStyle = System.Windows.Forms.FlatStyle.System;
			ExitButton.Click += new System.EventHandler(this.OnExitClick);
			//--
			MessageLabel.BackColor = System.Drawing.Color.Transparent;
			MessageLabel.Cursor = System.Windows.Forms.Cursors.Default;
			MessageLabel.Location = new System.Drawing.Point(195, 135);
			//--
			MessageLabel.Name = global::Strings.Get(1320);
			//--
			MessageLabel.Size = new System.Drawing.Size(184, 39);
			MessageLabel.TabIndex = 3;
			//--
			MessageLabel.Text = global::Strings.Get(1321);
			MessageLabel.TextAlign = System.Drawing.ContentAlignment.BottomLeft;
			//--
			MessageLabel.HintText = null;
			MessageLabel.Emphasized = true;
			//--
			StatusLabel.BackColor = System.Drawing.Color.Transparent;
			StatusLabel.Cursor = System.Windows.Forms.Cursors.Default;
			StatusLabel.Location = new System.Drawing.Point(195, 174);
			//--
			StatusLabel.Name = global::Strings.Get(1322);
			//--
			StatusLabel.Size = new System.Drawing.Size(184, 23);
			StatusLabel.TabIndex = 4;
			//--
			StatusLabel.Text = global::Strings.Get(1323);
			//--
			StatusLabel.HintText = null;
			StatusLabel.Emphasized = false;
			//--
			MenuPanel.Anchor = System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom | System.Windows.Forms.AnchorStyles.Left;
			MenuPanel.BackColor = System.Drawing.Color.Transparent;
			MenuPanel.Location = new System.Drawing.Point(20, 141);
			//--
			MenuPanel.Name = global::Strings.Get(1002);
			//--
			MenuPanel.Size = new System.Drawing.Size(130, 217);
			MenuPanel.TabIndex = 4;
			//--
			InfoLabel.BackColor = System.Drawing.Color.Transparent;
			InfoLabel.Cursor = System.Windows.Forms.Cursors.Default;
			//--
			infoStyle.Enabled = false;
			//--
			InfoLabel.Style = infoStyle;
			//--
			InfoLabel.Location = new System.Drawing.Point(19, 321);
			//--
			InfoLabel.Name = global::Strings.Get(1324);
			//--
			InfoLabel.Size = new System.Drawing.Size(482, 84);
			InfoLabel.TabIndex = 4;
			//--
			InfoLabel.Text = global::Strings.Get(1325);
			InfoLabel.TextAlign = System.Drawing.ContentAlignment.BottomLeft;
			//--
			InfoLabel.HintText = null;
			InfoLabel.Emphasized = false;
			//--
			this.Name = global::Strings.Get(1326);
			//--
			Sidebar.ResumeLayout(false);
			ContentPanel.ResumeLayout(false);
			//--
			this.ResumeLayout(false);
		}
		//--
		//-- Parent changed
		//--
		protected override void OnParentChanged(System.EventArgs e) {
			//--
			base.OnParentChanged(e);
			//--
			if (Parent == null && RefreshTimer != null) {
				// Stops the timer when the page is detached, so it no longer ticks while it has no
				// parent.
				RefreshTimer.Stop();
			}
		}
		//--
		//-- Navigate for an action
		//--
		private void HandleAction(LicenseState action) {
			//--
			switch (action) {
				//--
				case LicenseState.Retry: base.Navigate(LicenseState.Retry); break;
				//--
				case LicenseState.Continue: base.Navigate(LicenseState.Continue); break;
			}
		}
		//--
		//-- Retry
		//--
		private void OnRetryClick(object sender, System.EventArgs e) {
			Retry();
		}
		//--
		//-- Proceed
		//--
		private void OnProceedClick(object sender, System.EventArgs e) {
			Proceed();
		}
		//--
		//-- Refresh
		//--
		private void OnRefreshClick(object sender, System.EventArgs e) {
			RefreshView();
		}
		//--
		//-- Cancel
		//--
		private void OnCancelClick(object sender, System.EventArgs e) {
			// Cancel navigates directly, since HandleAction only maps Retry and Continue.
			base.Navigate(LicenseState.Cancel);
		}
		//--
		//-- Exit
		//--
		private void OnExitClick(object sender, System.EventArgs e) {
			// The F6 shortcut also reaches this handler through OnShortcutKey.
			OnActivate();
		}
		//--
		//-- Selection changed
		//--
		private void OnSelectionChanged(object sender, System.EventArgs e) {
			UpdateSelection();
		}
		//--
		//-- Dim the info text
		//--
		protected internal override void ApplyDimming() {
			//--
			base.ApplyDimming();
			//--
			InfoLabel.ForeColor = System.Drawing.Color.FromArgb(128, InfoLabel.ForeColor);
		}
		//--
		//-- Key down
		//--
		protected internal override void OnShortcutKey(object sender, System.Windows.Forms.KeyEventArgs e) {
			//--
			if (e.KeyCode == System.Windows.Forms.Keys.F6) {
				//--
				e.Handled = true;
				//--
				OnExitClick(ExitButton, System.EventArgs.Empty);
			}
			//--
			base.OnShortcutKey(sender, e);
		}
	}
}
