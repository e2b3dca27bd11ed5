// Stand-in for the vendor control library (not its code): the data of a data source's GetHierarchiesAsyncCompleted event.
using System;

namespace Infragistics.Olap
{
	public class GetHierarchiesAsyncCompletedEventArgs : EventArgs
	{
		public GetHierarchiesAsyncCompletedEventArgs(object userState)
		{
			this.UserState = userState;
		}

		/// <summary>The object handed to GetHierarchiesAsync.</summary>
		public object UserState { get; private set; }
	}
}
