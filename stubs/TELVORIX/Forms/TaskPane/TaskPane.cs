// Stand-in for the TELVORIX control suite's TaskPane: the container of task frames, a plain scrollable control here.
using System.Windows.Forms;

namespace TELVORIX.Forms.TaskPane
{
    public class TaskPane : ScrollableControl
    {
    }
}
