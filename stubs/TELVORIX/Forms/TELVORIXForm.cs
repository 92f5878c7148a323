// Stand-in for the TELVORIX control suite's TELVORIXForm: a plain Form, so that the program's forms that derive from it run.
namespace TELVORIX.Forms
{
    public class TELVORIXForm : System.Windows.Forms.Form
    {
    }
}
