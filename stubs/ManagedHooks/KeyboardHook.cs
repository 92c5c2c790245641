// Stand-in for Kennedy.ManagedHooks: the keyboard hook the program installs in its main window.
// No system hook exists here; InstallHook/UninstallHook only record the state and KeyboardEvent never fires.
using System.Windows.Forms;

namespace Kennedy.ManagedHooks
{
    public enum KeyboardEvents
    {
        KeyDown = 0x0100,
        KeyUp = 0x0101,
        SystemKeyDown = 0x0104,
        SystemKeyUp = 0x0105
    }

    public class KeyboardHook
    {
        public delegate void KeyboardEventHandler(KeyboardEvents kEvent, Keys key);

#pragma warning disable 67
        public event KeyboardEventHandler KeyboardEvent;
#pragma warning restore 67

        public bool IsHooked { get; private set; }

        public void InstallHook() { IsHooked = true; }

        public void UninstallHook() { IsHooked = false; }

        public void Dispose() { UninstallHook(); }
    }
}
