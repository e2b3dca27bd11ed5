// Stand-in for the vendor control library (not its code): puts the cells showing one conditional format icon first (or last).
using Infragistics.Documents.Excel.ConditionalFormatting;

namespace Infragistics.Documents.Excel.Sorting
{
	public class IconSortCondition : SortCondition
	{
		public IconSortCondition(FormatConditionIconSet iconSet, int iconIndex, SortDirection sortDirection = SortDirection.Ascending) : base(sortDirection)
		{
			this.IconSet = iconSet;
			this.IconIndex = iconIndex;
		}

		public FormatConditionIconSet IconSet { get; private set; }

		public int IconIndex { get; private set; }
	}
}
