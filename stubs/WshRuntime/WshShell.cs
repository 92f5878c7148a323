// Stand-in for the Windows Script Host interop library (IWshRuntimeLibrary, outside code): the shell object that
// makes shortcuts, with the members JalbeLia calls. A shortcut is saved as a small text file naming its target.
using System.IO;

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

    public class WshShellClass : WshShell
    {
        public object CreateShortcut(string PathLink)
        {
            return new WshShortcut(PathLink);
        }
    }

    public class WshShortcut : IWshShortcut
    {
        private readonly string _fullName;

        public WshShortcut(string fullName)
        {
            _fullName = fullName;
        }

        public string Description { get; set; }
        public string TargetPath { get; set; }

        public void Save()
        {
            File.WriteAllLines(_fullName, new[] { "TargetPath=" + TargetPath, "Description=" + Description });
        }
    }
}
