// Stand-in for the vendor control library (not its code): the data of a data source's InitializeAsyncCompleted event.
using System;

namespace Infragistics.Olap
{
	public class InitializeAsyncCompletedEventArgs : EventArgs
	{
		public InitializeAsyncCompletedEventArgs(object userState)
		{
			this.UserState = userState;
		}

		/// <summary>The object handed to InitializeAsync.</summary>
		public object UserState { get; private set; }
	}
}
