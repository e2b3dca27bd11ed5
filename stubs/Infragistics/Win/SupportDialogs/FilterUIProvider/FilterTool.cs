// Stand-in for the vendor control library (not its code): an item of a filter menu.
using System;

namespace Infragistics.Win.SupportDialogs.FilterUIProvider
{
	public class FilterTool
	{
		public FilterTool(string id)
		{
			this.Id = id;
		}

		public string Id { get; private set; }
		public string DisplayText { get; set; }
	}
}
