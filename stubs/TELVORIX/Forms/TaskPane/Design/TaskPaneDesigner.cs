// Stand-in for the TELVORIX control suite's TaskPaneDesigner: the design-time designer of the TaskPane, a plain one here.
using System.Windows.Forms.Design;

namespace TELVORIX.Forms.TaskPane.Design
{
    public class TaskPaneDesigner : ScrollableControlDesigner
    {
    }
}
