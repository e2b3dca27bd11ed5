// Stand-in for the vendor control library (not its code): the columns the Details view shows, in order.
using System.Collections;
using System.Collections.Generic;

namespace Infragistics.Win.UltraWinListView
{
	public class VisibleColumnsCollection : IEnumerable<UltraListViewColumnBase>
	{
		private readonly List<UltraListViewColumnBase> columns;

		internal VisibleColumnsCollection(List<UltraListViewColumnBase> columns)
		{
			this.columns = columns;
		}

		public int Count
		{
			get { return this.columns.Count; }
		}

		public UltraListViewColumnBase this[int index]
		{
			get { return this.columns[index]; }
		}

		public int IndexOf(UltraListViewColumnBase column)
		{
			return this.columns.IndexOf(column);
		}

		/// <summary>The resolved width of each column; where the Details view auto-fits its columns, scaled so that together they fill its width.</summary>
		internal List<int> ColumnWidths
		{
			get
			{
				List<int> widths = this.columns.ConvertAll(c => c.SettingsResolved.Width);
				UltraListView listView = this.columns.Count > 0 ? this.columns[0].Control : null;
				if (listView == null || listView.View != UltraListViewStyle.Details || !listView.ViewSettingsDetails.AutoFitColumnsResolved)
					return widths;
				int total = 0, fill = listView.ElementsRectangle.Width, left = fill;
				widths.ForEach(width => total += width);
				for (int i = 0; i < widths.Count && total > 0; i++)
				{
					int width = i == widths.Count - 1 ? left : (int)((long)widths[i] * fill / total);
					widths[i] = System.Math.Max(ControlMetrics.minimumColumnWidth, width);
					left -= widths[i];
				}
				return widths;
			}
		}

		public IEnumerator<UltraListViewColumnBase> GetEnumerator()
		{
			return this.columns.GetEnumerator();
		}

		IEnumerator IEnumerable.GetEnumerator()
		{
			return this.GetEnumerator();
		}
	}
}
