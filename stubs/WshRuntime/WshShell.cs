// Stand-in for the Windows Script Host interop library (IWshRuntimeLibrary, outside code): the interfaces of the
// shell object that makes shortcuts, with the members JalbeLia calls. JalbeLia creates the shell by its class id,
// so no class of this library is created.
namespace IWshRuntimeLibrary
{
    public interface WshShell
    {
        object CreateShortcut(string PathLink);
    }

    public interface IWshShortcut
    {
        string Description { get; set; }
        string TargetPath { get; set; }
        void Save();
    }
}
