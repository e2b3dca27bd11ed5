// Stand-in for the vendor control library (not its code): the library's Win32 calls; this build makes none.
using System;
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win
{
	/// <summary>
	/// Stands in for the library's Win32 calls without calling Windows: the DPI awareness query
	/// answers unaware, the monitor and window queries answer zero, and each monitor's DPI comes
	/// from the screen DPI, rounded up.
	/// </summary>
	internal class NativeWindowMethods
	{
		internal const int WM_DPICHANGED = 0x02E0;
		internal const int WM_DPICHANGED_BEFOREPARENT = 0x02E2;
		internal const int WM_DPICHANGED_AFTERPARENT = 0x02E3;
		internal const int GWL_HWNDPARENT = -8;

		internal enum PROCESS_DPI_AWARENESS
		{
			PROCESS_DPI_UNAWARE = 0,
			PROCESS_SYSTEM_DPI_AWARE = 1,
			PROCESS_PER_MONITOR_DPI_AWARE = 2,
		}

		internal enum DpiType
		{
			MDT_Effective_DPI = 0,
		}

		// Win32 GetSystemMetrics indexes.
		internal enum SystemMetric
		{
			SM_CXSCREEN = 0, SM_CYSCREEN = 1, SM_CXVSCROLL = 2, SM_CYHSCROLL = 3, SM_CYCAPTION = 4,
			SM_CXBORDER = 5, SM_CYBORDER = 6, SM_CXFIXEDFRAME = 7, SM_CYFIXEDFRAME = 8, SM_CYVTHUMB = 9,
			SM_CXHTHUMB = 10, SM_CXICON = 11, SM_CYICON = 12, SM_CXCURSOR = 13, SM_CYCURSOR = 14,
			SM_CYMENU = 15, SM_CYKANJIWINDOW = 18, SM_CYVSCROLL = 20, SM_CXHSCROLL = 21,
			SM_CXMIN = 28, SM_CYMIN = 29, SM_CXSIZE = 30, SM_CYSIZE = 31, SM_CXFRAME = 32, SM_CYFRAME = 33, SM_CXMINTRACK = 34,
			SM_CYMINTRACK = 35, SM_CXDOUBLECLK = 36, SM_CYDOUBLECLK = 37, SM_CXICONSPACING = 38,
			SM_CYICONSPACING = 39, SM_CXEDGE = 45, SM_CYEDGE = 46, SM_CXMINSPACING = 47, SM_CYMINSPACING = 48,
			SM_CXSMICON = 49, SM_CYSMICON = 50, SM_CYSMCAPTION = 51, SM_CXSMSIZE = 52, SM_CYSMSIZE = 53,
			SM_CXMENUSIZE = 54, SM_CYMENUSIZE = 55, SM_CXMINIMIZED = 57, SM_CYMINIMIZED = 58,
			SM_CXMAXTRACK = 59, SM_CYMAXTRACK = 60, SM_CXMAXIMIZED = 61, SM_CYMAXIMIZED = 62,
			SM_CXDRAG = 68, SM_CYDRAG = 69, SM_CXMENUCHECK = 71, SM_CYMENUCHECK = 72, SM_CXFOCUSBORDER = 83, SM_CYFOCUSBORDER = 84,
		}

		// The per-DPI metrics call is not available here: callers take their fallback.
		internal static bool TryGetSystemMetricsForDpiApi(SystemMetric metric, Control control, out int value)
		{
			value = 0;
			return false;
		}

		internal static PROCESS_DPI_AWARENESS GetProcessDpiAwarenessApi()
		{
			return PROCESS_DPI_AWARENESS.PROCESS_DPI_UNAWARE;
		}

		internal static IntPtr MonitorFromRectApi(ref Rectangle rect, uint flags)
		{
			return IntPtr.Zero;
		}

		// Every monitor reports the screen DPI.
		internal static void GetDpiForMonitorApi(IntPtr monitor, DpiType dpiType, out uint dpiX, out uint dpiY)
		{
			dpiX = (uint)Math.Ceiling(DrawUtility.ScreenDpi.Width);
			dpiY = (uint)Math.Ceiling(DrawUtility.ScreenDpi.Height);
		}

		internal static bool AreBitsPresent(IntPtr value, int bits)
		{
			return ((long)value & bits) == bits;
		}

		/// <summary>
		/// Unlike the Win32 calls of these names, these three return zero and neither read nor
		/// change any window.
		/// </summary>
		internal static IntPtr GetWindowLong(IntPtr hWnd, int index)
		{
			return IntPtr.Zero;
		}

		internal static IntPtr SetWindowLong(IntPtr hWnd, int index, IntPtr value)
		{
			return IntPtr.Zero;
		}

		internal static IntPtr GetForegroundWindow()
		{
			return IntPtr.Zero;
		}
	}
}
