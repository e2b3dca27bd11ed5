// Stand-in for the vendor control library (not its code): data for the grid's Error event; Cancel suppresses the grid's own message.
using System;

namespace Infragistics.Win.UltraWinGrid
{
	public class ErrorEventArgs : System.ComponentModel.CancelEventArgs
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

		/// <summary>An error of an operation on several cells.</summary>
		public ErrorEventArgs(Exception exception, MultiCellOperationErrorInfo multiCellOperationErrorInfo)
			: this(exception)
		{
			this.ErrorType = ErrorType.MultiCellOperation;
			this.MultiCellOperationErrorInfo = multiCellOperationErrorInfo;
		}

		public ErrorType ErrorType { get; internal set; }
		public MultiCellOperationErrorInfo MultiCellOperationErrorInfo { get; private set; }
	}
}
