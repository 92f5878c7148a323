// Stand-in for the TELVORIX control suite's TreeControl: a plain owner-drawn tree. Its top nodes are drawn as group
// nodes: a gradient bar in the group colouring, the title, the focus frame and the expand/collapse mark of the
// suite's group node renderer, then their children when expanded. The suite's renderers are built into
// Lizenzierung.dll (Tree.Controls.OfficeGroupNode, the Office 2007 chevron; BitmapGroupNode, the XP/2003 arrow
// bitmap); they are internal there, so this stand-in finds them by name.
using System;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Reflection;
using System.Windows.Forms;
using TELVORIX.Common;

namespace Tree.Controls
{
    public class TreeControl : Control
    {
        private const int Indent = 20;
        private GroupColoring _groupColoring = GroupColoring.Office;
        private GroupNodeVCbase _renderer;
        private MethodInfo _drawMark;
        private Node _trackingNode;

        public TreeControl()
        {
            SetStyle(ControlStyles.AllPaintingInWmPaint | ControlStyles.OptimizedDoubleBuffer |
                     ControlStyles.UserPaint | ControlStyles.ResizeRedraw, true);
            BackColor = SystemColors.Window;
            Nodes = new NodeCollection();
            GroupHotTrack = true;
            CreateRenderer();
        }

        public NodeCollection Nodes { get; private set; }

        public GroupColoring GroupColoring
        {
            get { return _groupColoring; }
            set { _groupColoring = value; CreateRenderer(); Invalidate(); }
        }

        /// <summary>Group nodes are drawn hot while the mouse is over them.</summary>
        public bool GroupHotTrack { get; private set; }

        /// <summary>The node under the mouse.</summary>
        public Node TrackingNode
        {
            get { return _trackingNode; }
        }

        private bool Office2007
        {
            get { return _groupColoring >= GroupColoring.Office2007BlueLight; }
        }

        private void CreateRenderer()
        {
            string name = Office2007 ? "Tree.Controls.OfficeGroupNode" : "Tree.Controls.BitmapGroupNode";
            Type type = Type.GetType(name + ", Lizenzierung", false);
            _renderer = (type == null) ? null : (GroupNodeVCbase)Activator.CreateInstance(type, true);
            _drawMark = (type == null) ? null : type.GetMethod(Office2007 ? "DrawExpandCollapseIcon" : "DrawArrowImage");
        }

        private int GroupHeight { get { return Math.Max(Font.Height + 8, 22); } }

        private int ItemHeight { get { return Font.Height + 4; } }

        protected override void OnPaint(PaintEventArgs e)
        {
            Graphics g = e.Graphics;
            int y = 0;
            foreach (Node group in Nodes)
            {
                if (!group.Visible)
                    continue;
                Rectangle rect = new Rectangle(0, y, Width, GroupHeight);
                DrawGroup(g, group, rect);
                y += rect.Height;
                if (group.Expanded)
                    foreach (Node child in group.Nodes)
                    {
                        if (!child.Visible)
                            continue;
                        Rectangle row = new Rectangle(Indent, y, Width - Indent, ItemHeight);
                        if (child.IsSelected)
                            g.FillRectangle(SystemBrushes.Highlight, row);
                        TextRenderer.DrawText(g, child.Text, Font, row, child.IsSelected ? SystemColors.HighlightText : ForeColor,
                                              TextFormatFlags.VerticalCenter | TextFormatFlags.Left);
                        y += row.Height;
                    }
                y += 1;
            }
            base.OnPaint(e);
        }

        private void DrawGroup(Graphics g, Node n, Rectangle rect)
        {
            bool hot = GroupHotTrack && (_trackingNode == n);
            Color back1 = Color.Empty, back2 = Color.Empty, fore;
            if (Office2007)
            {
                VisualStyle style = GroupNodeVCbase.VisualStyleFromGroupColouring(_groupColoring);
                back1 = Office2007ColorTable.TitleBorderColorDark(style);
                back2 = Office2007ColorTable.TitleBorderColorLight(style);
                fore = Office2007ColorTable.TitleActiveLight(style);
            }
            else if (_groupColoring == GroupColoring.None)
            {
                back1 = back2 = SystemColors.Control;
                fore = ForeColor;
            }
            else
            {
                GroupNodeVCbase.GetGroupColouringOffice(this, n.IsSelected, hot, ref back1, ref back2);
                fore = GroupNodeVCbase.GetForeColor(this, n, hot, n.IsSelected);
            }

            using (Brush brush = new LinearGradientBrush(rect, back2, back1, LinearGradientMode.Vertical))
                g.FillRectangle(brush, rect);

            Rectangle textRect = new Rectangle(rect.X + 22, rect.Y, rect.Width - 44, rect.Height);
            TextRenderer.DrawText(g, n.Text, new Font(Font, FontStyle.Bold), textRect, fore, TextFormatFlags.VerticalCenter | TextFormatFlags.Left);

            if (_renderer != null)
            {
                if (n.IsSelected)
                    _renderer.DrawFocusIndication(this, n, g, rect);
                _drawMark.Invoke(_renderer, new object[] { this, n, g, rect, fore });
            }
        }

        private Node NodeAt(int y, out bool group)
        {
            int top = 0;
            group = false;
            foreach (Node n in Nodes)
            {
                if (!n.Visible)
                    continue;
                if (y < top + GroupHeight) { group = true; return n; }
                top += GroupHeight;
                if (n.Expanded)
                    foreach (Node child in n.Nodes)
                    {
                        if (!child.Visible)
                            continue;
                        if (y < top + ItemHeight) return child;
                        top += ItemHeight;
                    }
                top += 1;
            }
            return null;
        }

        private void Select(Node node, NodeCollection nodes)
        {
            foreach (Node n in nodes)
            {
                n.IsSelected = (n == node);
                Select(node, n.Nodes);
            }
        }

        protected override void OnMouseDown(MouseEventArgs e)
        {
            base.OnMouseDown(e);
            bool group;
            Node node = NodeAt(e.Y, out group);
            if (node == null)
                return;
            if (group)
                node.Expanded = !node.Expanded;
            Select(node, Nodes);
            Invalidate();
        }

        protected override void OnMouseMove(MouseEventArgs e)
        {
            base.OnMouseMove(e);
            bool group;
            Node node = NodeAt(e.Y, out group);
            if (!group) node = null;
            if (node != _trackingNode)
            {
                _trackingNode = node;
                Invalidate();
            }
        }

        protected override void OnMouseLeave(EventArgs e)
        {
            base.OnMouseLeave(e);
            _trackingNode = null;
            Invalidate();
        }
    }
}
