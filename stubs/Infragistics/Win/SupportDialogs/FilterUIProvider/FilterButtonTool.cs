// Stand-in for the vendor control library (not its code): a button item of a filter menu.
using System;

namespace Infragistics.Win.SupportDialogs.FilterUIProvider
{
	public class FilterButtonTool : FilterTool
	{
		public FilterButtonTool(string id)
			: base(id)
		{
		}
	}
}
