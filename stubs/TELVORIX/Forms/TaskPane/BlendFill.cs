// Stand-in for the TELVORIX control suite's BlendFill: a two-colour gradient fill and its direction. Its editor in a
// property grid is the suite's BlendFillEditor, built into Lizenzierung.dll.
using System.ComponentModel;
using System.Drawing;
using System.Drawing.Design;
using System.Drawing.Drawing2D;

namespace TELVORIX.Forms.TaskPane
{
    public enum BlendStyle
    {
        Horizontal,
        Vertical,
        BackwardDiagonal,
        ForwardDiagonal
    }

    [Editor("TELVORIX.Forms.TaskPane.Design.BlendFillEditor, Lizenzierung", typeof(UITypeEditor))]
    public class BlendFill
    {
        public BlendFill(BlendStyle style, Color startColor, Color finishColor)
        {
            Style = style;
            StartColor = startColor;
            FinishColor = finishColor;
        }

        public BlendStyle Style { get; private set; }

        public Color StartColor { get; private set; }

        public Color FinishColor { get; private set; }

        /// <summary>The gradient brush that fills the given rectangle in this fill's direction.</summary>
        public LinearGradientBrush GetLinearGradientBrush(Rectangle rect)
        {
            float angle;
            switch (Style)
            {
                case BlendStyle.Vertical: angle = 90.0f; break;
                case BlendStyle.ForwardDiagonal: angle = 45.0f; break;
                case BlendStyle.BackwardDiagonal: angle = 135.0f; break;
                default: angle = 0.0f; break;
            }
            return new LinearGradientBrush(rect, StartColor, FinishColor, angle);
        }
    }
}
