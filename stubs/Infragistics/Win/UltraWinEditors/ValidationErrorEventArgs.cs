// Stand-in for the vendor control library (not its code): the arguments of a ValidationError event.
using System;
using System.ComponentModel;

namespace Infragistics.Win.UltraWinEditors
{
	public class ValidationErrorEventArgs : EventArgs
	{
		public bool RetainFocus { get; set; }
		public System.Windows.Forms.Control Control { get; set; }
		public Infragistics.Win.Misc.NotificationSettings NotificationSettings { get; set; }
	}
}
