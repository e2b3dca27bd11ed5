// Stand-in for the vendor control library (not its code): the data of a data source's DataSourceError event: what failed and the exception.
using System;

namespace Infragistics.Olap
{
	public class DataSourceErrorEventArgs : EventArgs
	{
		public DataSourceErrorEventArgs(DataSourceErrorReason reason, Exception exception)
		{
			this.Reason = reason;
			this.Exception = exception;
		}

		public DataSourceErrorReason Reason { get; private set; }
		public Exception Exception { get; private set; }
	}
}
