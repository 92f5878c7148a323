/*
 * Checks the TELVORIX classes used by Lizenzierung: docking captions, the tree's group node marks
 * and the BlendFill editor. The caption tests build a DockingManager and read heights, dock sides
 * and minimal sizes after changing its font or a window's docking state. The mark test draws with
 * each renderer onto a bitmap and looks for any changed pixel. The editor test runs
 * BlendFillEditor.EditValue against a fake editor service and a fake descriptor context that pick
 * values in place of a user.
 */
using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using System.Windows.Forms.Design;
using TELVORIX.Common;
using TELVORIX.Docking;
using TELVORIX.Forms.TaskPane;
using TELVORIX.Forms.TaskPane.Design;
using Tree.Controls;
using Xunit;

namespace Lizenzierung.Tests.Suite
{
    // The TELVORIX classes of Lizenzierung: caption height and side captions, group node marks, the BlendFill editor.
    public class SuiteTests
    {
        /// <summary>
        /// Gives the manager a window that holds the caption, then sets the window's docking state.
        /// </summary>
        private static WindowContent Docked(DockingManager manager, State state, WindowDetailCaption caption)
        {
            WindowContent window = new WindowContent(manager);
            window.Caption = caption;
            window.State = state;
            return window;
        }

        [Fact]
        public void CaptionHeightFollowsFontButNeverBelowButton()
        {
            DockingManager manager = new DockingManager(VisualStyle.Office2003);
            manager.CaptionFont = new Font(FontFamily.GenericSansSerif, 20, GraphicsUnit.Pixel);
            WindowDetailCaptionOffice2003 caption = new WindowDetailCaptionOffice2003(manager, null, null, null, null, null);
            // With a 20-pixel font, the caption is the font's height plus 10.
            Assert.Equal((int)manager.CaptionFont.GetHeight() + 10, caption.Height);

            // The caption is not recreated: changing the manager's font alone changes its height.
            manager.CaptionFont = new Font(FontFamily.GenericSansSerif, 2, GraphicsUnit.Pixel);
            // A 2-pixel font would give a caption smaller than its buttons, so the height stays at
            // ButtonHeight + 1.
            Assert.Equal(WindowDetailCaptionOffice2003.ButtonHeight + 1, caption.Height);
        }

        [Theory]
        [InlineData(true, State.DockBottom, DockStyle.Left)]
        [InlineData(false, State.DockBottom, DockStyle.Top)]
        [InlineData(true, State.DockLeft, DockStyle.Top)]
        public void SideCaptionOnlyWhenDockedTopOrBottomAndAllowed(bool allow, State state, DockStyle dock)
        {
            // A side caption, docked left, is expected only when side captions are allowed and the
            // window is docked at the bottom; otherwise the caption sits on top.
            DockingManager manager = new DockingManager(VisualStyle.Office2007Blue) { AllowSideCaptions = allow };
            WindowDetailCaptionOffice2007 caption = new WindowDetailCaptionOffice2007(manager, null, null, null, null, null);
            WindowContent window = Docked(manager, state, caption);

            Assert.Equal(dock, caption.Dock);
            Assert.Equal(dock == DockStyle.Left, caption.IsSideCaption);
            // the caption's room is added to the window's minimal width or height
            int height = WindowDetailCaptionOffice2007.CaptionHeight;
            // A side caption adds CaptionHeight to the minimal width, and a top caption adds it to
            // the minimal height.
            Assert.Equal(dock == DockStyle.Left ? new Size(height, 0) : new Size(0, height), window.MinimalSize);
        }

        /// <summary>
        /// Draws onto a white 120 by 24 bitmap and reports whether any pixel changed. Pixels are
        /// compared by ToArgb because Color equality also compares whether a colour is named, and
        /// GetPixel returns unnamed colours.
        /// </summary>
        private static bool Draws(Action<Graphics, Rectangle> draw)
        {
            using (Bitmap bitmap = new Bitmap(120, 24))
            {
                using (Graphics g = Graphics.FromImage(bitmap))
                {
                    g.Clear(Color.White);
                    draw(g, new Rectangle(0, 0, 120, 24));
                }
                for (int x = 0; x < bitmap.Width; x++)
                    for (int y = 0; y < bitmap.Height; y++)
                        if (bitmap.GetPixel(x, y).ToArgb() != Color.White.ToArgb())
                            return true;
                return false;
            }
        }

        [Theory]
        [InlineData(0, 0, false)]
        [InlineData(1, 0, true)]
        public void GroupNodeMarkOnlyForNodesWithVisibleChildren(int children, int hidden, bool drawn)
        {
            TreeControl tree = new TreeControl { GroupColoring = GroupColoring.Office };
            Node node = new Node("group") { Expanded = true };
            // Children with an index below hidden are made invisible; the data gives either no
            // child or one visible child, and only the latter is expected to draw a mark.
            for (int i = 0; i < children; i++)
                node.Nodes.Add(new Node("child") { Visible = i >= hidden });

            // The chevron and the arrow renderer are both expected to follow the same rule.
            OfficeGroupNode chevron = new OfficeGroupNode();
            BitmapGroupNode arrow = new BitmapGroupNode();
            Assert.Equal(drawn, Draws((g, r) => chevron.DrawExpandCollapseIcon(tree, node, g, r, Color.Red)));
            Assert.Equal(drawn, Draws((g, r) => arrow.DrawArrowImage(tree, node, g, r, Color.Red)));
        }

        /// <summary>
        /// Fake editor service: instead of showing the drop-down, it passes the editor's control to
        /// Choose, which sets the selections and returns, so EditValue reads them at once.
        /// </summary>
        private class EditorService : IWindowsFormsEditorService, IServiceProvider
        {
            public Action<BlendFillEditorUI> Choose;

            public object GetService(Type serviceType)
            {
                // Hands out itself only as the editor service; any other service asked for is
                // null.
                return serviceType == typeof(IWindowsFormsEditorService) ? this : null;
            }

            public void DropDownControl(Control control) { Choose((BlendFillEditorUI)control); }

            public void CloseDropDown() { }

            public DialogResult ShowDialog(Form dialog) { return DialogResult.None; }
        }

        /// <summary>
        /// Minimal descriptor context; of its members, only Instance is set by the test.
        /// </summary>
        private class Context : ITypeDescriptorContext
        {
            public object Instance { get; set; }
            public IContainer Container { get { return null; } }
            public PropertyDescriptor PropertyDescriptor { get { return null; } }
            public void OnComponentChanged() { }
            public bool OnComponentChanging() { return true; }
            public object GetService(Type serviceType) { return null; }
        }

        /// <summary>
        /// Finds the list item whose text equals the colour's name; it returns -1 when none does,
        /// which would clear the selection.
        /// </summary>
        private static int IndexOf(ListBox list, Color color)
        {
            for (int i = 0; i < list.Items.Count; i++)
                if (list.Items[i].ToString() == color.Name)
                    return i;
            return -1;
        }

        [Fact]
        public void BlendFillEditorReturnsTheChosenFill()
        {
            BlendFill start = new BlendFill(BlendStyle.Horizontal, Color.Red, Color.Blue);
            EditorService service = new EditorService();
            service.Choose = ui =>
            {
                // The style is picked by using its enum value as the combo's index, which assumes
                // the items are in enum order.
                ui.StyleCombo.SelectedIndex = (int)BlendStyle.ForwardDiagonal;
                ui.StartColorList.SelectedIndex = IndexOf(ui.StartColorList, Color.Green);
                ui.FinishColorList.SelectedIndex = IndexOf(ui.FinishColorList, Color.Yellow);
            };
            BlendFillEditor editor = new BlendFillEditor();

            // EditValue calls DropDownControl, where Choose makes the selections, and the returned
            // BlendFill carries them.
            BlendFill chosen = (BlendFill)editor.EditValue(new Context { Instance = new Panel() }, service, start);

            Assert.Equal(BlendStyle.ForwardDiagonal, chosen.Style);
            // Colours are compared by ARGB value so that named and unnamed colours with the same
            // value count as equal.
            Assert.Equal(Color.Green.ToArgb(), chosen.StartColor.ToArgb());
            Assert.Equal(Color.Yellow.ToArgb(), chosen.FinishColor.ToArgb());
            // without an instance to edit, the value stays
            Assert.Same(start, editor.EditValue(new Context(), service, start));
        }
    }
}
