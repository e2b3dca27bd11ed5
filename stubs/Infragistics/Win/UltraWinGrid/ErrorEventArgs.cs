// Stand-in for the vendor control library (not its code): data for the grid's Error event; Cancel suppresses the grid's own message.
using System;

namespace Infragistics.Win.UltraWinGrid
{
	public class ErrorEventArgs : EventArgs
	{
		public ErrorEventArgs(Exception exception)
		{
			this.Exception = exception;
		}

		public Exception Exception { get; private set; }

		public string ErrorText
		{
			get { return this.Exception == null ? string.Empty : this.Exception.Message; }
		}

		public bool Cancel { get; set; }
	}
}
