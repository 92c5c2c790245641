// Stand-in for the Windows Script Host shortcut library (IWshRuntimeLibrary) that
// FormatareControale uses to place program shortcuts. There is no shell link writer here:
// Save writes a plain text file at the shortcut's path holding the target path.
using System.IO;

namespace IWshRuntimeLibrary
{
    /// <summary>A shortcut file and the program it points to.</summary>
    public interface IWshShortcut
    {
        string FullName { get; }
        string TargetPath { get; set; }
        void Save();
    }

    /// <summary>Creates shortcut objects for a path.</summary>
    public class WshShell
    {
        public object CreateShortcut(string pathLink)
        {
            return new WshShortcut(pathLink);
        }
    }

    internal class WshShortcut : IWshShortcut
    {
        private readonly string _fullName;

        internal WshShortcut(string fullName)
        {
            _fullName = fullName;
            TargetPath = "";
        }

        public string FullName
        {
            get { return _fullName; }
        }

        public string TargetPath { get; set; }

        public void Save()
        {
            File.WriteAllText(_fullName, TargetPath);
        }
    }
}
