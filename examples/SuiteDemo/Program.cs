// Example: a window with a docked panel under each caption style of Lizenzierung's TELVORIX.Docking (the bottom one
// with a side caption), two trees whose group nodes use the Office 2007 chevron and the XP/2003 arrow renderer, and
// a property grid whose Fill property (a BlendFill) opens the BlendFillEditor drop-down and shows its gradient swatch.
using System;
using System.Drawing;
using System.Windows.Forms;
using TELVORIX.Common;
using TELVORIX.Docking;
using TELVORIX.Forms.TaskPane;
using Tree.Controls;

namespace SuiteDemo
{
    internal static class Program
    {
        [STAThread]
        private static void Main(string[] args)
        {
            Application.EnableVisualStyles();
            // The second argument picks the licence page, limit when absent; the process exits
            // with Run's result, 0 for OK and 1 otherwise, before the demo form is made.
            if (args.Length > 0 && args[0] == "--licence-pages")
                Environment.Exit(LicencePages.Run(args.Length > 1 ? args[1] : "limit"));
            Application.Run(new DemoForm());
        }
    }

    /// <summary>A panel painted with a BlendFill, edited in the property grid.</summary>
    public class FillPanel : Panel
    {
        /// <summary>
        /// Starts as a SteelBlue-to-White horizontal gradient until the property grid assigns
        /// another fill.
        /// </summary>
        private BlendFill _fill = new BlendFill(BlendStyle.Horizontal, Color.SteelBlue, Color.White);

        public FillPanel()
        {
            // Repaints the whole panel on resize, so the gradient is stretched over the new size
            // instead of only the uncovered strip.
            ResizeRedraw = true;
        }

        public BlendFill Fill
        {
            get { return _fill; }
            // Invalidate makes a fill picked in the grid show at once.
            set { _fill = value; Invalidate(); }
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            // A gradient brush cannot be built on an empty rectangle, so a panel of zero width or
            // height paints no gradient.
            if (ClientRectangle.Width > 0 && ClientRectangle.Height > 0)
                using (Brush brush = _fill.GetLinearGradientBrush(ClientRectangle))
                    e.Graphics.FillRectangle(brush, ClientRectangle);
            base.OnPaint(e);
        }
    }

    /// <summary>What the property grid edits: the panel's fill, and the RightToLeft that the editor asks for.</summary>
    public class FillSettings
    {
        private readonly FillPanel _panel;

        public FillSettings(FillPanel panel)
        {
            _panel = panel;
        }

        public BlendFill Fill
        {
            get { return _panel.Fill; }
            set { _panel.Fill = value; }
        }

        public RightToLeft RightToLeft { get; set; }
    }

    public class DemoForm : Form
    {
        public DemoForm()
        {
            Text = "TELVORIX suite demo";
            ClientSize = new Size(820, 560);

            FillPanel fill = new FillPanel { Dock = DockStyle.Fill };
            PropertyGrid grid = new PropertyGrid { Dock = DockStyle.Right, Width = 260, ToolbarVisible = false,
                                                  SelectedObject = new FillSettings(fill) };
            fill.Controls.Add(grid);
            // The fill panel goes in first; WinForms docks from the end of the collection, so it
            // is laid out last and takes what the docked windows leave.
            Controls.Add(fill);

            DockingManager office2003 = new DockingManager(VisualStyle.Office2003) { AllowSideCaptions = true };
            DockingManager office2007 = new DockingManager(VisualStyle.Office2007Blue);

            // Laid out bottom, left, right: in 820 by 560 the bottom window spans the width at 120
            // high, the side ones are 220 wide above it, leaving the fill 380 by 440.
            Controls.Add(DockedTree(office2007, State.DockRight, "Office 2007 caption", GroupColoring.Office2007BlueLight));
            Controls.Add(DockedTree(office2003, State.DockLeft, "Office 2003 caption", GroupColoring.Office));
            Controls.Add(DockedTree(office2003, State.DockBottom, "Side caption", GroupColoring.Office2007SilverDark));
        }

        private Window DockedTree(DockingManager manager, State state, string title, GroupColoring coloring)
        {
            WindowContent window = new WindowContent(manager) { Text = title, Width = 220, Height = 120 };

            TreeControl tree = new TreeControl { Dock = DockStyle.Fill, GroupColoring = coloring };
            for (int i = 1; i <= 3; i++)
            {
                // Group 2 starts collapsed and group 3 gets no items, so each kind of group node
                // shows.
                Node group = new Node("Group " + i) { Expanded = (i != 2) };
                if (i != 3)
                    for (int j = 1; j <= 3; j++)
                        group.Nodes.Add(new Node("Item " + i + "." + j));
                tree.Nodes.Add(group);
            }
            tree.Nodes[0].IsSelected = true;
            window.Controls.Add(tree);

            // Close only hides the window; it stays among the form's controls.
            EventHandler close = delegate { window.Hide(); };
            // The Office 2003 style gets the 2003 caption and any Office 2007 style the 2007 one;
            // the restore, auto-hide and context handlers are left null.
            WindowDetailCaption caption = (manager.Style == VisualStyle.Office2003)
                ? (WindowDetailCaption)new WindowDetailCaptionOffice2003(manager, window, close, null, null, null)
                : new WindowDetailCaptionOffice2007(manager, window, close, null, null, null);
            // Attached before State is set, so the State setter passes the final dock side through
            // the caption's remove, state-change and add calls.
            window.Caption = caption;
            window.State = state;
            return window;
        }
    }
}
