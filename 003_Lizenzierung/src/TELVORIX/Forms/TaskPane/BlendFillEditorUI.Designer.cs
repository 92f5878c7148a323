namespace TELVORIX.Forms.TaskPane
{
    using System;
    using System.ComponentModel;
    using System.Diagnostics;
    using System.Windows.Forms;

    [ToolboxItem(false)]
    public partial class BlendFillEditorUI : UserControl
    {
        //UserControl overrides dispose to clean up the component list.
        protected override void Dispose(bool disposing)
        {
            if (disposing)
            {
                if (Components != null)
                {
                    Components.Dispose();
                }
            }
            base.Dispose(disposing);
        }

        [System.Diagnostics.DebuggerStepThrough()]
        private void InitializeComponent()
        {
            System.Resources.ResourceManager resources = new System.Resources.ResourceManager(typeof(TELVORIX.Forms.TaskPane.BlendFillEditorUI));
            this.FinishColorList = new System.Windows.Forms.ListBox();
            this.PageTabs = new System.Windows.Forms.TabControl();
            this.StyleTab = new System.Windows.Forms.TabPage();
            this.PreviewPanel = new System.Windows.Forms.Panel();
            this.StyleCombo = new System.Windows.Forms.ComboBox();
            this.StartColorTab = new System.Windows.Forms.TabPage();
            this.StartColorList = new System.Windows.Forms.ListBox();
            this.FinishColorTab = new System.Windows.Forms.TabPage();
            this.PageTabs.SuspendLayout();
            this.StyleTab.SuspendLayout();
            this.StartColorTab.SuspendLayout();
            this.FinishColorTab.SuspendLayout();
            this.SuspendLayout();
            // 
            // lbFinishColor
            // 
            this.FinishColorList.AccessibleDescription = resources.GetString("lbFinishColor.AccessibleDescription");
            this.FinishColorList.AccessibleName = resources.GetString("lbFinishColor.AccessibleName");
            this.FinishColorList.Anchor = ((System.Windows.Forms.AnchorStyles)(resources.GetObject("lbFinishColor.Anchor")));
            this.FinishColorList.BackgroundImage = ((System.Drawing.Image)(resources.GetObject("lbFinishColor.BackgroundImage")));
            this.FinishColorList.ColumnWidth = ((int)(resources.GetObject("lbFinishColor.ColumnWidth")));
            this.FinishColorList.Dock = ((System.Windows.Forms.DockStyle)(resources.GetObject("lbFinishColor.Dock")));
            this.FinishColorList.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed;
            this.FinishColorList.Enabled = ((bool)(resources.GetObject("lbFinishColor.Enabled")));
            this.FinishColorList.Font = ((System.Drawing.Font)(resources.GetObject("lbFinishColor.Font")));
            this.FinishColorList.HorizontalExtent = ((int)(resources.GetObject("lbFinishColor.HorizontalExtent")));
            this.FinishColorList.HorizontalScrollbar = ((bool)(resources.GetObject("lbFinishColor.HorizontalScrollbar")));
            this.FinishColorList.ImeMode = ((System.Windows.Forms.ImeMode)(resources.GetObject("lbFinishColor.ImeMode")));
            this.FinishColorList.IntegralHeight = ((bool)(resources.GetObject("lbFinishColor.IntegralHeight")));
            this.FinishColorList.ItemHeight = ((int)(resources.GetObject("lbFinishColor.ItemHeight")));
            this.FinishColorList.Location = ((System.Drawing.Point)(resources.GetObject("lbFinishColor.Location")));
            this.FinishColorList.Name = "lbFinishColor";
            this.FinishColorList.RightToLeft = ((System.Windows.Forms.RightToLeft)(resources.GetObject("lbFinishColor.RightToLeft")));
            this.FinishColorList.ScrollAlwaysVisible = ((bool)(resources.GetObject("lbFinishColor.ScrollAlwaysVisible")));
            this.FinishColorList.Size = ((System.Drawing.Size)(resources.GetObject("lbFinishColor.Size")));
            this.FinishColorList.TabIndex = ((int)(resources.GetObject("lbFinishColor.TabIndex")));
            this.FinishColorList.Visible = ((bool)(resources.GetObject("lbFinishColor.Visible")));
            this.FinishColorList.DrawItem += new System.Windows.Forms.DrawItemEventHandler(this.DrawColorItems);
            this.FinishColorList.SelectedIndexChanged += new System.EventHandler(this.LbFinishColorSelectedIndexChanged);
            this.FinishColorList.MouseUp += new System.Windows.Forms.MouseEventHandler(this.LbFinishColorMouseUp);
            // 
            // tabPane
            // 
            this.PageTabs.AccessibleDescription = resources.GetString("tabPane.AccessibleDescription");
            this.PageTabs.AccessibleName = resources.GetString("tabPane.AccessibleName");
            this.PageTabs.Alignment = ((System.Windows.Forms.TabAlignment)(resources.GetObject("tabPane.Alignment")));
            this.PageTabs.Anchor = ((System.Windows.Forms.AnchorStyles)(resources.GetObject("tabPane.Anchor")));
            this.PageTabs.Appearance = ((System.Windows.Forms.TabAppearance)(resources.GetObject("tabPane.Appearance")));
            this.PageTabs.BackgroundImage = ((System.Drawing.Image)(resources.GetObject("tabPane.BackgroundImage")));
            this.PageTabs.Controls.Add(this.StyleTab);
            this.PageTabs.Controls.Add(this.StartColorTab);
            this.PageTabs.Controls.Add(this.FinishColorTab);
            this.PageTabs.Dock = ((System.Windows.Forms.DockStyle)(resources.GetObject("tabPane.Dock")));
            this.PageTabs.Enabled = ((bool)(resources.GetObject("tabPane.Enabled")));
            this.PageTabs.Font = ((System.Drawing.Font)(resources.GetObject("tabPane.Font")));
            this.PageTabs.ImeMode = ((System.Windows.Forms.ImeMode)(resources.GetObject("tabPane.ImeMode")));
            this.PageTabs.ItemSize = ((System.Drawing.Size)(resources.GetObject("tabPane.ItemSize")));
            this.PageTabs.Location = ((System.Drawing.Point)(resources.GetObject("tabPane.Location")));
            this.PageTabs.Name = "tabPane";
            this.PageTabs.Padding = ((System.Drawing.Point)(resources.GetObject("tabPane.Padding")));
            this.PageTabs.RightToLeft = ((System.Windows.Forms.RightToLeft)(resources.GetObject("tabPane.RightToLeft")));
            this.PageTabs.SelectedIndex = 0;
            this.PageTabs.ShowToolTips = ((bool)(resources.GetObject("tabPane.ShowToolTips")));
            this.PageTabs.Size = ((System.Drawing.Size)(resources.GetObject("tabPane.Size")));
            this.PageTabs.TabIndex = ((int)(resources.GetObject("tabPane.TabIndex")));
            this.PageTabs.Text = resources.GetString("tabPane.Text");
            this.PageTabs.Visible = ((bool)(resources.GetObject("tabPane.Visible")));
            // 
            // TabPage1
            // 
            this.StyleTab.AccessibleDescription = resources.GetString("TabPage1.AccessibleDescription");
            this.StyleTab.AccessibleName = resources.GetString("TabPage1.AccessibleName");
            this.StyleTab.Anchor = ((System.Windows.Forms.AnchorStyles)(resources.GetObject("TabPage1.Anchor")));
            this.StyleTab.AutoScroll = ((bool)(resources.GetObject("TabPage1.AutoScroll")));
            this.StyleTab.AutoScrollMargin = ((System.Drawing.Size)(resources.GetObject("TabPage1.AutoScrollMargin")));
            this.StyleTab.AutoScrollMinSize = ((System.Drawing.Size)(resources.GetObject("TabPage1.AutoScrollMinSize")));
            this.StyleTab.BackgroundImage = ((System.Drawing.Image)(resources.GetObject("TabPage1.BackgroundImage")));
            this.StyleTab.Controls.Add(this.PreviewPanel);
            this.StyleTab.Controls.Add(this.StyleCombo);
            this.StyleTab.Dock = ((System.Windows.Forms.DockStyle)(resources.GetObject("TabPage1.Dock")));
            this.StyleTab.Enabled = ((bool)(resources.GetObject("TabPage1.Enabled")));
            this.StyleTab.Font = ((System.Drawing.Font)(resources.GetObject("TabPage1.Font")));
            this.StyleTab.ImageIndex = ((int)(resources.GetObject("TabPage1.ImageIndex")));
            this.StyleTab.ImeMode = ((System.Windows.Forms.ImeMode)(resources.GetObject("TabPage1.ImeMode")));
            this.StyleTab.Location = ((System.Drawing.Point)(resources.GetObject("TabPage1.Location")));
            this.StyleTab.Name = "TabPage1";
            this.StyleTab.RightToLeft = ((System.Windows.Forms.RightToLeft)(resources.GetObject("TabPage1.RightToLeft")));
            this.StyleTab.Size = ((System.Drawing.Size)(resources.GetObject("TabPage1.Size")));
            this.StyleTab.TabIndex = ((int)(resources.GetObject("TabPage1.TabIndex")));
            this.StyleTab.Text = resources.GetString("TabPage1.Text");
            this.StyleTab.ToolTipText = resources.GetString("TabPage1.ToolTipText");
            this.StyleTab.Visible = ((bool)(resources.GetObject("TabPage1.Visible")));
            // 
            // pictureBox1
            // 
            this.PreviewPanel.AccessibleDescription = resources.GetString("pictureBox1.AccessibleDescription");
            this.PreviewPanel.AccessibleName = resources.GetString("pictureBox1.AccessibleName");
            this.PreviewPanel.Anchor = ((System.Windows.Forms.AnchorStyles)(resources.GetObject("pictureBox1.Anchor")));
            this.PreviewPanel.AutoScroll = ((bool)(resources.GetObject("pictureBox1.AutoScroll")));
            this.PreviewPanel.AutoScrollMargin = ((System.Drawing.Size)(resources.GetObject("pictureBox1.AutoScrollMargin")));
            this.PreviewPanel.AutoScrollMinSize = ((System.Drawing.Size)(resources.GetObject("pictureBox1.AutoScrollMinSize")));
            this.PreviewPanel.BackgroundImage = ((System.Drawing.Image)(resources.GetObject("pictureBox1.BackgroundImage")));
            this.PreviewPanel.Dock = ((System.Windows.Forms.DockStyle)(resources.GetObject("pictureBox1.Dock")));
            this.PreviewPanel.Enabled = ((bool)(resources.GetObject("pictureBox1.Enabled")));
            this.PreviewPanel.Font = ((System.Drawing.Font)(resources.GetObject("pictureBox1.Font")));
            this.PreviewPanel.ImeMode = ((System.Windows.Forms.ImeMode)(resources.GetObject("pictureBox1.ImeMode")));
            this.PreviewPanel.Location = ((System.Drawing.Point)(resources.GetObject("pictureBox1.Location")));
            this.PreviewPanel.Name = "pictureBox1";
            this.PreviewPanel.RightToLeft = ((System.Windows.Forms.RightToLeft)(resources.GetObject("pictureBox1.RightToLeft")));
            this.PreviewPanel.Size = ((System.Drawing.Size)(resources.GetObject("pictureBox1.Size")));
            this.PreviewPanel.TabIndex = ((int)(resources.GetObject("pictureBox1.TabIndex")));
            this.PreviewPanel.Text = resources.GetString("pictureBox1.Text");
            this.PreviewPanel.Visible = ((bool)(resources.GetObject("pictureBox1.Visible")));
            this.PreviewPanel.Paint += new System.Windows.Forms.PaintEventHandler(this.Picture1Paint);
            this.PreviewPanel.MouseDown += new System.Windows.Forms.MouseEventHandler(this.Picture1MouseDown);
            this.PreviewPanel.MouseUp += new System.Windows.Forms.MouseEventHandler(this.Picture1MouseUp);
            // 
            // cboBlendStyle
            // 
            this.StyleCombo.AccessibleDescription = resources.GetString("cboBlendStyle.AccessibleDescription");
            this.StyleCombo.AccessibleName = resources.GetString("cboBlendStyle.AccessibleName");
            this.StyleCombo.Anchor = ((System.Windows.Forms.AnchorStyles)(resources.GetObject("cboBlendStyle.Anchor")));
            this.StyleCombo.BackgroundImage = ((System.Drawing.Image)(resources.GetObject("cboBlendStyle.BackgroundImage")));
            this.StyleCombo.Cursor = System.Windows.Forms.Cursors.Default;
            this.StyleCombo.Dock = ((System.Windows.Forms.DockStyle)(resources.GetObject("cboBlendStyle.Dock")));
            this.StyleCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.StyleCombo.Enabled = ((bool)(resources.GetObject("cboBlendStyle.Enabled")));
            this.StyleCombo.Font = ((System.Drawing.Font)(resources.GetObject("cboBlendStyle.Font")));
            this.StyleCombo.ImeMode = ((System.Windows.Forms.ImeMode)(resources.GetObject("cboBlendStyle.ImeMode")));
            this.StyleCombo.IntegralHeight = ((bool)(resources.GetObject("cboBlendStyle.IntegralHeight")));
            this.StyleCombo.ItemHeight = ((int)(resources.GetObject("cboBlendStyle.ItemHeight")));
            this.StyleCombo.Location = ((System.Drawing.Point)(resources.GetObject("cboBlendStyle.Location")));
            this.StyleCombo.MaxDropDownItems = ((int)(resources.GetObject("cboBlendStyle.MaxDropDownItems")));
            this.StyleCombo.MaxLength = ((int)(resources.GetObject("cboBlendStyle.MaxLength")));
            this.StyleCombo.Name = "cboBlendStyle";
            this.StyleCombo.RightToLeft = ((System.Windows.Forms.RightToLeft)(resources.GetObject("cboBlendStyle.RightToLeft")));
            this.StyleCombo.Size = ((System.Drawing.Size)(resources.GetObject("cboBlendStyle.Size")));
            this.StyleCombo.TabIndex = ((int)(resources.GetObject("cboBlendStyle.TabIndex")));
            this.StyleCombo.Text = resources.GetString("cboBlendStyle.Text");
            this.StyleCombo.Visible = ((bool)(resources.GetObject("cboBlendStyle.Visible")));
            this.StyleCombo.SelectedIndexChanged += new System.EventHandler(this.CboBlendStyleSelectedIndexChanged);
            // 
            // TabPage2
            // 
            this.StartColorTab.AccessibleDescription = resources.GetString("TabPage2.AccessibleDescription");
            this.StartColorTab.AccessibleName = resources.GetString("TabPage2.AccessibleName");
            this.StartColorTab.Anchor = ((System.Windows.Forms.AnchorStyles)(resources.GetObject("TabPage2.Anchor")));
            this.StartColorTab.AutoScroll = ((bool)(resources.GetObject("TabPage2.AutoScroll")));
            this.StartColorTab.AutoScrollMargin = ((System.Drawing.Size)(resources.GetObject("TabPage2.AutoScrollMargin")));
            this.StartColorTab.AutoScrollMinSize = ((System.Drawing.Size)(resources.GetObject("TabPage2.AutoScrollMinSize")));
            this.StartColorTab.BackgroundImage = ((System.Drawing.Image)(resources.GetObject("TabPage2.BackgroundImage")));
            this.StartColorTab.Controls.Add(this.StartColorList);
            this.StartColorTab.Dock = ((System.Windows.Forms.DockStyle)(resources.GetObject("TabPage2.Dock")));
            this.StartColorTab.Enabled = ((bool)(resources.GetObject("TabPage2.Enabled")));
            this.StartColorTab.Font = ((System.Drawing.Font)(resources.GetObject("TabPage2.Font")));
            this.StartColorTab.ImageIndex = ((int)(resources.GetObject("TabPage2.ImageIndex")));
            this.StartColorTab.ImeMode = ((System.Windows.Forms.ImeMode)(resources.GetObject("TabPage2.ImeMode")));
            this.StartColorTab.Location = ((System.Drawing.Point)(resources.GetObject("TabPage2.Location")));
            this.StartColorTab.Name = "TabPage2";
            this.StartColorTab.RightToLeft = ((System.Windows.Forms.RightToLeft)(resources.GetObject("TabPage2.RightToLeft")));
            this.StartColorTab.Size = ((System.Drawing.Size)(resources.GetObject("TabPage2.Size")));
            this.StartColorTab.TabIndex = ((int)(resources.GetObject("TabPage2.TabIndex")));
            this.StartColorTab.Text = resources.GetString("TabPage2.Text");
            this.StartColorTab.ToolTipText = resources.GetString("TabPage2.ToolTipText");
            this.StartColorTab.Visible = ((bool)(resources.GetObject("TabPage2.Visible")));
            // 
            // lbStartColor
            // 
            this.StartColorList.AccessibleDescription = resources.GetString("lbStartColor.AccessibleDescription");
            this.StartColorList.AccessibleName = resources.GetString("lbStartColor.AccessibleName");
            this.StartColorList.Anchor = ((System.Windows.Forms.AnchorStyles)(resources.GetObject("lbStartColor.Anchor")));
            this.StartColorList.BackgroundImage = ((System.Drawing.Image)(resources.GetObject("lbStartColor.BackgroundImage")));
            this.StartColorList.ColumnWidth = ((int)(resources.GetObject("lbStartColor.ColumnWidth")));
            this.StartColorList.Dock = ((System.Windows.Forms.DockStyle)(resources.GetObject("lbStartColor.Dock")));
            this.StartColorList.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed;
            this.StartColorList.Enabled = ((bool)(resources.GetObject("lbStartColor.Enabled")));
            this.StartColorList.Font = ((System.Drawing.Font)(resources.GetObject("lbStartColor.Font")));
            this.StartColorList.HorizontalExtent = ((int)(resources.GetObject("lbStartColor.HorizontalExtent")));
            this.StartColorList.HorizontalScrollbar = ((bool)(resources.GetObject("lbStartColor.HorizontalScrollbar")));
            this.StartColorList.ImeMode = ((System.Windows.Forms.ImeMode)(resources.GetObject("lbStartColor.ImeMode")));
            this.StartColorList.IntegralHeight = ((bool)(resources.GetObject("lbStartColor.IntegralHeight")));
            this.StartColorList.ItemHeight = ((int)(resources.GetObject("lbStartColor.ItemHeight")));
            this.StartColorList.Location = ((System.Drawing.Point)(resources.GetObject("lbStartColor.Location")));
            this.StartColorList.Name = "lbStartColor";
            this.StartColorList.RightToLeft = ((System.Windows.Forms.RightToLeft)(resources.GetObject("lbStartColor.RightToLeft")));
            this.StartColorList.ScrollAlwaysVisible = ((bool)(resources.GetObject("lbStartColor.ScrollAlwaysVisible")));
            this.StartColorList.Size = ((System.Drawing.Size)(resources.GetObject("lbStartColor.Size")));
            this.StartColorList.TabIndex = ((int)(resources.GetObject("lbStartColor.TabIndex")));
            this.StartColorList.Visible = ((bool)(resources.GetObject("lbStartColor.Visible")));
            this.StartColorList.DrawItem += new System.Windows.Forms.DrawItemEventHandler(this.DrawListItems);
            this.StartColorList.SelectedIndexChanged += new System.EventHandler(this.LbStartColorSelectedIndexChanged);
            this.StartColorList.MouseUp += new System.Windows.Forms.MouseEventHandler(this.LbStartColorMouseUp);
            // 
            // TabPage3
            // 
            this.FinishColorTab.AccessibleDescription = resources.GetString("TabPage3.AccessibleDescription");
            this.FinishColorTab.AccessibleName = resources.GetString("TabPage3.AccessibleName");
            this.FinishColorTab.Anchor = ((System.Windows.Forms.AnchorStyles)(resources.GetObject("TabPage3.Anchor")));
            this.FinishColorTab.AutoScroll = ((bool)(resources.GetObject("TabPage3.AutoScroll")));
            this.FinishColorTab.AutoScrollMargin = ((System.Drawing.Size)(resources.GetObject("TabPage3.AutoScrollMargin")));
            this.FinishColorTab.AutoScrollMinSize = ((System.Drawing.Size)(resources.GetObject("TabPage3.AutoScrollMinSize")));
            this.FinishColorTab.BackgroundImage = ((System.Drawing.Image)(resources.GetObject("TabPage3.BackgroundImage")));
            this.FinishColorTab.Controls.Add(this.FinishColorList);
            this.FinishColorTab.Dock = ((System.Windows.Forms.DockStyle)(resources.GetObject("TabPage3.Dock")));
            this.FinishColorTab.Enabled = ((bool)(resources.GetObject("TabPage3.Enabled")));
            this.FinishColorTab.Font = ((System.Drawing.Font)(resources.GetObject("TabPage3.Font")));
            this.FinishColorTab.ImageIndex = ((int)(resources.GetObject("TabPage3.ImageIndex")));
            this.FinishColorTab.ImeMode = ((System.Windows.Forms.ImeMode)(resources.GetObject("TabPage3.ImeMode")));
            this.FinishColorTab.Location = ((System.Drawing.Point)(resources.GetObject("TabPage3.Location")));
            this.FinishColorTab.Name = "TabPage3";
            this.FinishColorTab.RightToLeft = ((System.Windows.Forms.RightToLeft)(resources.GetObject("TabPage3.RightToLeft")));
            this.FinishColorTab.Size = ((System.Drawing.Size)(resources.GetObject("TabPage3.Size")));
            this.FinishColorTab.TabIndex = ((int)(resources.GetObject("TabPage3.TabIndex")));
            this.FinishColorTab.Text = resources.GetString("TabPage3.Text");
            this.FinishColorTab.ToolTipText = resources.GetString("TabPage3.ToolTipText");
            this.FinishColorTab.Visible = ((bool)(resources.GetObject("TabPage3.Visible")));
            // 
            // BlendFillEditorUI
            // 
            this.AccessibleDescription = resources.GetString("$this.AccessibleDescription");
            this.AccessibleName = resources.GetString("$this.AccessibleName");
            this.BackgroundImage = ((System.Drawing.Image)(resources.GetObject("$this.BackgroundImage")));
            this.ClientSize = ((System.Drawing.Size)(resources.GetObject("$this.ClientSize")));
            this.Controls.Add(this.PageTabs);
            this.Enabled = ((bool)(resources.GetObject("$this.Enabled")));
            this.Font = ((System.Drawing.Font)(resources.GetObject("$this.Font")));
            this.ImeMode = ((System.Windows.Forms.ImeMode)(resources.GetObject("$this.ImeMode")));
            this.Location = ((System.Drawing.Point)(resources.GetObject("$this.Location")));
            this.Name = "BlendFillEditorUI";
            this.RightToLeft = ((System.Windows.Forms.RightToLeft)(resources.GetObject("$this.RightToLeft")));
            this.Text = resources.GetString("$this.Text");
            this.PageTabs.ResumeLayout(false);
            this.StyleTab.ResumeLayout(false);
            this.StartColorTab.ResumeLayout(false);
            this.FinishColorTab.ResumeLayout(false);
            this.ResumeLayout(false);

        }

        internal System.ComponentModel.IContainer Components;
        internal TabControl PageTabs;
        internal TabPage StyleTab;
        internal TabPage StartColorTab;
        internal TabPage FinishColorTab;
        internal ComboBox StyleCombo;
        internal ListBox StartColorList;
        internal ListBox FinishColorList;
        internal Panel PreviewPanel;

    }
}
