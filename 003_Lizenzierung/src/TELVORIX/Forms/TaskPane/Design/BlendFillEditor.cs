/*
 * Exposes BlendFill values in a property grid through a drop-down editor and a small gradient
 * preview. EditValue hosts a BlendFillEditorUI in the grid's drop-down, passing it a right-to-left
 * flag read from the edited object. It blocks until the UI closes the drop-down and then returns
 * the fill the UI builds. PaintValue draws the current fill as a gradient swatch.
 */
namespace TELVORIX.Forms.TaskPane.Design
{
    using System;
    using System.ComponentModel;
    using System.Drawing.Design;
    using System.Windows.Forms;
    using System.Windows.Forms.Design;
    using TELVORIX.Native;

    public class BlendFillEditor : UITypeEditor
    {
        public BlendFillEditor()
        {}

        public override UITypeEditorEditStyle GetEditStyle(ITypeDescriptorContext context)
        {
            // Without an instance there is nothing to read a direction from, so the base style is
            // used.
            if(context != null && context.Instance != null)
            {
                return UITypeEditorEditStyle.DropDown;
            }

            return base.GetEditStyle(context);
        }

        public override object EditValue(ITypeDescriptorContext context, System.IServiceProvider provider, object value)
        {
            if(context != null && context.Instance != null && provider != null)
            {
                IWindowsFormsEditorService edSvc = (IWindowsFormsEditorService)provider.GetService(typeof(IWindowsFormsEditorService));
                if(edSvc != null)
                {

                    BlendFill blendFill = (BlendFill) value;

                    BlendFillEditorUI blendFillUserInterface;
                    bool rightToLeft = GetRightToLeftForContext(context);
                    blendFillUserInterface = new BlendFillEditorUI(edSvc, blendFill, rightToLeft);
                    // DropDownControl blocks until the control calls CloseDropDown. Only after
                    // that are the selections read back.
                    edSvc.DropDownControl(blendFillUserInterface);
                    value = blendFillUserInterface.BuildBlendFill();
                }
            }
            // If there is no context, instance, provider or editor service, the incoming value is
            // returned unchanged.
            return value;
        }

        public override bool GetPaintValueSupported(ITypeDescriptorContext context)
        {
            return true;
        }

        public override void PaintValue(System.Drawing.Design.PaintValueEventArgs e)
        {
            System.Drawing.Drawing2D.LinearGradientBrush brush = null;
            BlendFill blend;

            // Any value that is not a BlendFill, including null, is left unpainted.
            if (e.Value is BlendFill)
            {
                blend = (BlendFill) e.Value;
            }
            else
            {
                blend = null;
            }

            if(blend != null)
            {

                try
                {
                    brush = blend.GetLinearGradientBrush(e.Bounds);
                    e.Graphics.FillRectangle(brush, e.Bounds);
                }
                finally
                {
                    if(brush != null)
                    {
                        brush.Dispose();
                    }
                }
            }
        }

        /// <summary>
        /// A Control instance is decided by MenuInfo.IsMirrored. For any other instance, both Yes
        /// and Inherit count as right to left. Without an instance or its properties, the result is
        /// false.
        /// </summary>
        private bool GetRightToLeftForContext(ITypeDescriptorContext context)
        {
            if(context != null && context.Instance != null)
            {
                PropertyDescriptorCollection propDescs = TypeDescriptor.GetProperties(context.Instance);
                if(propDescs != null)
                {
                    PropertyDescriptor propDesc = propDescs["RightToLeft"];
                    RightToLeft right = (RightToLeft) propDesc.GetValue(context.Instance);
                    Control control = null;

                    // A failed cast for a non-Control instance is swallowed, leaving control null
                    // so that the RightToLeft value decides.
                    try
                    {
                        control = (Control) context.Instance;
                    }
                    catch
                    {
                        // don't care
                    }

                    if(control != null)
                    {
                        return MenuInfo.IsMirrored(control);
                    }
                    else
                    {
                        return right != RightToLeft.No;
                    }
                }
            }
            return false;
        }
    }
}
