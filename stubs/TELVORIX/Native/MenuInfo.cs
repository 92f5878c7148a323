// Stand-in for the TELVORIX control suite's TELVORIX.Native.MenuInfo: whether a control is laid out mirrored (right to left).
using System.Windows.Forms;

namespace TELVORIX.Native
{
    public static class MenuInfo
    {
        public static bool IsMirrored(Control control)
        {
            if (control.RightToLeft != RightToLeft.Yes)
                return false;
            Form form = control as Form ?? control.FindForm();
            return form != null && form.RightToLeftLayout;
        }
    }
}
