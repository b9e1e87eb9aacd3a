// Stand-in for the Windows Script Host object model (COM library IWshRuntimeLibrary, wshom.ocx)
// that the installer uses to make its desktop shortcut. No COM: Save() writes the shortcut's
// settings to the shortcut path as plain text, one Name=value per line.
using System.IO;

namespace IWshRuntimeLibrary
{
    public class WshShell
    {
        public object CreateShortcut(string PathLink)
        {
            return new IWshShortcut(PathLink);
        }
    }

    public class IWshShortcut
    {
        private readonly string path;

        internal IWshShortcut(string path)
        {
            this.path = path;
        }

        public string TargetPath;
        public string WorkingDirectory;
        public int WindowStyle;
        public string Description;
        public string IconLocation;

        public void Save()
        {
            File.WriteAllText(path, "TargetPath=" + TargetPath + "\nWorkingDirectory=" + WorkingDirectory
                + "\nWindowStyle=" + WindowStyle + "\nDescription=" + Description + "\nIconLocation=" + IconLocation + "\n");
        }
    }
}
