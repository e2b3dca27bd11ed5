/*
 * Wraps the Win32 AttachConsole call so the process can attach to the console of the process that
 * launched it. AttachConsoleApi returns false when the attach fails.
 */
using System.Runtime.InteropServices;
using System.Security;

namespace SamplesBrowser
{
    [SuppressUnmanagedCodeSecurity]
    [SecurityCritical]
    [ComVisibleAttribute(false)]
    internal class NativeWindowMethods
    {
        /// <summary>
        /// Passing -1 tells AttachConsole to use the parent process's console.
        /// </summary>
        private const int ATTACH_PARENT_PROCESS = -1;

        [DllImport("kernel32", EntryPoint = "AttachConsole", CharSet = CharSet.Auto, BestFitMapping = false)]
        private static extern bool AttachConsole(int dwProcessId);
        internal static bool AttachConsoleApi()
        {
            return NativeWindowMethods.AttachConsole(ATTACH_PARENT_PROCESS);
        }
    }
}
