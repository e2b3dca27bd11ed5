// Stand-in for the vendor control library (not its code): the arguments of a ValidationError event.
using System;
using System.ComponentModel;

namespace Infragistics.Win.UltraWinEditors
{
	public class ValidationErrorEventArgs : EventArgs
	{
		public bool RetainFocus { get; set; }

		/// <summary>The text that is not valid.</summary>
		public string InvalidText { get; internal set; }

		/// <summary>The editor's value before the text was entered.</summary>
		public object LastValidValue { get; internal set; }
		public System.Windows.Forms.Control Control { get; set; }
		public Infragistics.Win.Misc.NotificationSettings NotificationSettings { get; set; }
	}
}
