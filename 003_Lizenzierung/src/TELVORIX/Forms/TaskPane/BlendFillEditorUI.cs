/*
 * Builds a drop-down editor for a two-color gradient fill. The user picks a style in a combo box
 * or by clicking one of four preview tiles, and picks a start and a finish color in two
 * owner-drawn lists. Every change is written to the Style, StartColor and FinishColor fields and
 * redrawn in the preview panel. A mouse-up on the preview or on either list closes the host's
 * drop-down. The host then calls BuildBlendFill to read the selections back as a new BlendFill.
 */
namespace TELVORIX.Forms.TaskPane
{
    using System;
    using System.Drawing;
    using System.Windows.Forms;

    public partial class BlendFillEditorUI : UserControl
    {
        /// <summary>
        /// InitializeComponent must run first because the list and combo fields are null until it
        /// creates them. The fields are copied from the incoming fill before the lists are filled,
        /// because AddBlendStyle selects the entry that matches Style.
        /// </summary>
        public BlendFillEditorUI(System.Windows.Forms.Design.IWindowsFormsEditorService in_svc, BlendFill in_blendFill, bool in_reverse) : base()
        {
            InitializeComponent();

            EditorService = in_svc;
            Style = in_blendFill.Style;
            StartColor = in_blendFill.StartColor;
            FinishColor = in_blendFill.FinishColor;
            Reverse = in_reverse;

            System.Resources.ResourceManager resources = new System.Resources.ResourceManager(typeof(TELVORIX.Forms.TaskPane.BlendFillEditorUI));

            // Setting SelectedIndex inside these helpers raises the SelectedIndexChanged handlers.
            // Those handlers write back the same values and refresh the preview, so the fields
            // stay consistent.
            AddBlendStyle(resources);
            AddColorsToColorLists(StartColorList, StartColor, resources);
            AddColorsToColorLists(FinishColorList, FinishColor, resources);
        }

        /// <summary>
        /// The combo shows localized names looked up by these keys. The combo's index is cast
        /// straight to and from BlendStyle in several places. This only works if the enum's integer
        /// values follow this exact order of keys.
        /// </summary>
        private void AddBlendStyle(System.Resources.ResourceManager resources)
        {
            string s;
            string[] values = { "Horizontal", "Vertical", "BackwardDiagonal", "ForwardDiagonal" };

            for (int i = 0; i < values.Length; i++)
            {
                s = resources.GetString(values[i]);
                StyleCombo.Items.Add(s);
            }

            StyleCombo.SelectedIndex = ((int)Style);
        }

        /// <summary>
        /// System colors are added first and named colors second. If the default matches several
        /// entries, the last match is the one left selected, because each match overwrites
        /// SelectedIndex.
        /// </summary>
        private void AddColorsToColorLists(ListBox in_lb, Color in_defaultColor, System.Resources.ResourceManager in_resources)
        {
            ColorItem cli = new ColorItem();

            AddColors(in_lb, typeof(SystemColors), in_defaultColor);
            AddColors(in_lb, typeof(Color), in_defaultColor);

            // No listed color equalled the default. A localized "Custom" entry holding that color
            // is put at the top and selected, so the list always has a selection.
            if(in_lb.SelectedIndex == -1)
            {
                string custom = in_resources.GetString("Custom");
                cli = new ColorItem();
                cli.Color = in_defaultColor;
                cli.Label = custom;
                in_lb.Items.Insert(0, cli);
                in_lb.SelectedIndex = 0;
            }
        }

        /// <summary>
        /// Each public property of type Color on the given type becomes one entry, with the
        /// property name as its label. The getter is invoked with a null target, so only static
        /// properties can be read this way. System.Drawing.Color equality also compares how a color
        /// was created. A color built from ARGB values therefore does not match a named color with
        /// the same components.
        /// </summary>
        private void AddColors(ListBox in_lb, Type in_colorSource, Color in_defaultColor)
        {
            System.Reflection.PropertyInfo[] props = in_colorSource.GetProperties();
            ColorItem cli;
            int index;

            foreach (System.Reflection.PropertyInfo prop in props)
            {
                if(prop.PropertyType == typeof(Color))
                {
                    cli = new ColorItem();
                    cli.Color = (Color) prop.GetValue(null, null);
                    cli.Label = prop.Name;
                    index = in_lb.Items.Add(cli);

                    if(in_defaultColor.Equals(cli.Color))
                    {
                        in_lb.SelectedIndex = index;
                    }
                }
            }
        }

        /// <summary>
        /// Internal class to represent the colors in the list boxes.
        /// </summary>
        private class ColorItem
        {
            internal Color Color;
            internal string Label;

            public ColorItem()
            {}

            /// <summary>
            /// ListBox shows this text for an item and uses it in keyboard search.
            /// </summary>
            public override string ToString()
            {
                return Label;
            }
        }

        /// <summary>
        /// Reads the current selections, not the fields, so the result matches what the lists and
        /// combo show when the drop-down closes.
        /// </summary>
        internal BlendFill BuildBlendFill()
        {
            ColorItem cli;

            Color startColor = Color.Empty;
            Color finishColor = Color.Empty;

            cli = (ColorItem) StartColorList.Items[StartColorList.SelectedIndex];

            if(cli != null)
            {
                startColor = cli.Color;
            }

            cli = (ColorItem) FinishColorList.Items[FinishColorList.SelectedIndex];

            if(cli != null)
            {
                finishColor = cli.Color;
            }

            BlendStyle newBlendStyle = (BlendStyle) StyleCombo.SelectedIndex;

            return new BlendFill(newBlendStyle, startColor, finishColor);
        }

        private void DrawListItems(object sender, DrawItemEventArgs e)
        {
            DrawListbox((ListBox) sender, e);
        }

        private void DrawColorItems(object sender, DrawItemEventArgs e)
        {
            DrawListbox((ListBox) sender, e);
        }

        /// <summary>
        /// The swatch is inset 2 px, 22 px wide and ItemHeight minus 4 tall. The label starts at 26
        /// px, just right of the swatch. With ItemHeight 16, the swatch is 12 px tall.
        /// </summary>
        private void DrawListbox(ListBox in_lb, DrawItemEventArgs e)
        {
            if(in_lb == null)
            {
                return;
            }

            ColorItem cli;
            SolidBrush brush = null;
            System.Drawing.Rectangle r;
            System.Drawing.Graphics g = null;
            Pen pen = null;

            e.DrawBackground();
            g = e.Graphics;
            r = e.Bounds;

            cli = (ColorItem) in_lb.Items[e.Index];

            if(cli == null)
            {
                return;
            }

            // Draw color block.
            try
            {
                brush = new SolidBrush(cli.Color);
                pen = new Pen(Color.Black);
                g.FillRectangle(brush, r.Left + 2, r.Top + 2, 22, in_lb.ItemHeight - 4);
                g.DrawRectangle(pen, r.Left + 2, r.Top + 2, 22, in_lb.ItemHeight - 4);
            }
            finally
            {
                if(brush != null)
                {
                    brush.Dispose();
                }

                if(pen != null)
                {
                    pen.Dispose();
                }
            }

            // Draw text
            try
            {
                // Selected rows are drawn over the selection highlight by DrawBackground, so the
                // label uses the list's BackColor there for contrast.
                if((e.State & DrawItemState.Selected) != DrawItemState.None)
                {
                    brush = new SolidBrush(in_lb.BackColor);
                }
                else
                {
                    brush = new SolidBrush(SystemColors.ControlText);
                }

                g.DrawString(cli.Label, in_lb.Font, brush, r.Left + 26, e.Bounds.Top + 2);
            }
            finally
            {
                if(brush != null)
                {
                    brush.Dispose();
                }
            }
        }

        /// <summary>
        /// Each of the four tiles is filled with its own style's gradient in the current colors.
        /// The tile of the chosen Style gets a 3 px border instead of 1 px. The brush and pen are
        /// disposed at the end of each loop pass.
        /// </summary>
        private void Picture1Paint(object sender, PaintEventArgs e)
        {
            System.Drawing.Drawing2D.LinearGradientBrush br = null;
            System.Drawing.Rectangle[] rects;
            System.Drawing.Graphics g;
            Pen pen = null;

            g = e.Graphics;

            rects = GetBlendRectangles();

            for (int i = 0; i < rects.Length; i++)
            {
                try
                {
                    br = new System.Drawing.Drawing2D.LinearGradientBrush(rects[i],
                        StartColor, FinishColor,
                        GetAngle((BlendStyle) i));

                    g.FillRectangle(br,rects[i] );

                    if(i == ((int) Style))
                        pen = new Pen(Color.Black, 3);
                    else
                        pen = new Pen(Color.Black, 1);

                    g.DrawRectangle(pen, rects[i]);
                }
                finally
                {
                    if(br != null)
                    {
                        br.Dispose();
                    }

                    if(pen != null)
                    {
                        pen.Dispose();
                    }
                }
            }
        }

        /// <summary>
        /// Reverse mirrors the gradient left to right. Horizontal turns from 0 to 180 degrees and
        /// the two diagonals swap 45 and 135. Vertical stays at 90.
        /// </summary>
        private float GetAngle(BlendStyle bs)
        {
            switch(bs)
            {
                case BlendStyle.Horizontal:
                    if(!Reverse)
                        return 0.0f;
                    else
                        return 180.0f;
                case BlendStyle.Vertical:
                    return 90.0f;
                case BlendStyle.ForwardDiagonal:
                    if(!Reverse)
                        return 45.0f;
                    else
                        return 135.0f;
                case BlendStyle.BackwardDiagonal:
                    if(!Reverse)
                        return 135.0f;
                    else
                        return 45.0f;
                default:
                    return 0.0f;
            }
        }

        /// <summary>
        /// Tiles form a 2x2 grid with 4 px margins and an 8 px gap, indexed in BlendStyle order.
        /// For a 200x100 panel, each tile is 92x42, placed at (4,4), (100,4), (4,58) and (100,58).
        /// </summary>
        private Rectangle[] GetBlendRectangles()
        {
            Rectangle[] rects = new Rectangle[4];

            int width = PreviewPanel.Width/2 - 8;
            int height = PreviewPanel.Height/2 - 8;

            rects[0] = new System.Drawing.Rectangle(4, 4, width, height);
            rects[1] = new System.Drawing.Rectangle(width + 8, 4, width, height);
            rects[2] = new System.Drawing.Rectangle(4, height + 8, width, height);
            rects[3] = new System.Drawing.Rectangle(width + 8, height + 8, width, height);

            return rects;
        }

        private void CboBlendStyleSelectedIndexChanged(object sender, EventArgs e)
        {
            Style = (BlendStyle)StyleCombo.SelectedIndex;
            PreviewPanel.Refresh();
        }

        private void LbFinishColorSelectedIndexChanged(object sender, EventArgs e)
        {
            ColorItem cli = (ColorItem) FinishColorList.Items[FinishColorList.SelectedIndex];

            if(cli != null)
            {
                FinishColor = cli.Color;
            }

            PreviewPanel.Refresh();
        }

        private void LbStartColorSelectedIndexChanged(object sender, EventArgs e)
        {
            ColorItem cli = (ColorItem) StartColorList.Items[StartColorList.SelectedIndex];

            if(cli != null)
            {
                StartColor = cli.Color;
            }

            PreviewPanel.Refresh();
        }

        /// <summary>
        /// Painting and hit-testing both use GetBlendRectangles, so a click maps to the same tile
        /// that was drawn. Setting the combo index also raises its handler, which repeats the Style
        /// update.
        /// </summary>
        private void Picture1MouseDown(object sender, MouseEventArgs e)
        {
            System.Drawing.Rectangle[] rects = GetBlendRectangles();

            for (int i = 0; i < rects.Length; i++)
            {
                if(rects[i].Contains(e.X, e.Y))
                {
                    Style = (BlendStyle)i;
                    PreviewPanel.Refresh();
                    StyleCombo.SelectedIndex = i;
                }
            }
        }

        /// <summary>
        /// CloseDropDown makes the host's DropDownControl call return, after which the editor reads
        /// the result.
        /// </summary>
        private void Picture1MouseUp(object sender, EventArgs e)
        {
            if(EditorService != null)
            {
                EditorService.CloseDropDown();
            }
        }

        private void LbStartColorMouseUp(object sender, System.EventArgs e)
        {
            if(EditorService != null)
            {
                EditorService.CloseDropDown();
            }
        }

        private void LbFinishColorMouseUp(object sender, System.EventArgs e)
        {
            if(EditorService != null)
            {
                EditorService.CloseDropDown();
            }
        }

        // Fields

        internal BlendStyle Style;
        internal Color StartColor;
        internal Color FinishColor;
        internal bool Reverse;
        internal System.Windows.Forms.Design.IWindowsFormsEditorService EditorService;
    }
}
