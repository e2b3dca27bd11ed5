// Stand-in for the vendor control library (not its code): the library's shared helper methods.
using System;
using System.Windows.Forms;

namespace Infragistics.Win
{
	public static class Utilities
	{
		// Nonzero while a WinTimer's Enabled setter runs.
		internal static int inWinTimerSetEnabled;

		// Code access security asserts are not made in this build.
		internal static bool CanAssert
		{
			get { return false; }
		}

		// A WinForms timer for the library's UI-thread timers.
		internal static Timer CreateTimer()
		{
			return new Timer();
		}

		internal static object GetWeakReferenceTarget(WeakReference weakReference)
		{
			return weakReference == null ? null : weakReference.Target;
		}

		internal static Form FindForm(Control control)
		{
			return control == null ? null : control.FindForm();
		}

		internal static Control GetParent(Control control)
		{
			return control == null ? null : control.Parent;
		}

		internal static bool IsControlOnActiveForm(Control control)
		{
			Form form = FindForm(control);
			return form != null && Form.ActiveForm == form;
		}
	}
}
