using System;
using Infragistics.Win.UltraWinListView;
using System.IO;
using System.Collections;

namespace Infragistics.Win.UltraWinListView.Samples
{
	/// <summary>
	/// This class is the sampel comparer class used to sort the ultra list view based
	/// on file system types and names.
	/// </summary>
	public class FileSystemSortComparer : System.Collections.IComparer
	{
		/// <summary>
		/// Initializes a new instance of the <see cref="FileSystemSortComparer"/> class.
		/// </summary>
		public FileSystemSortComparer( UltraListViewColumnBase column )
		{
			this.column = column;
		}

		#region IComparer Members

		int System.Collections.IComparer.Compare(object x, object y)
		{
			UltraListViewItem itemX = x as UltraListViewItem;
			UltraListViewItem itemY = y as UltraListViewItem;

			// Identical references, including two nulls, compare equal.
			if ( itemX == itemY )
				return 0;

			// Folders always precede files, and this returns before the descending reversal below,
			// so folders stay first in both sort directions.
			if ( itemX.Tag is DirectoryInfo && 
				itemY.Tag is FileInfo )
				return -1;

			if ( itemX.Tag is FileInfo && 
				itemY.Tag is DirectoryInfo )
				return 1;

			// Should also check for null values.
			//
			// ----------------------------------------------------------------------
			int wResult = 0;
			UltraListViewMainColumn mainColumn = column as UltraListViewMainColumn;
			UltraListViewSubItemColumn siColumn = column as UltraListViewSubItemColumn;
			// Any column that is not the main column is read as a sub item column.
			object v1 = null != mainColumn ? itemX.Value : itemX.SubItems[siColumn].Value;
			object v2 = null != mainColumn ? itemY.Value : itemY.SubItems[siColumn].Value;
			// In ascending order a null value sorts first; two non-null values that are not both
			// IComparable count as equal.
			if ( null == v1 && null == v2 )
				wResult = 0;
			else if ( null == v1 && null != v2 )
				wResult = -1;
			else if ( null != v1 && null == v2 )
				wResult = 1;
			else if ( ( v1 is IComparable ) &&
				( v2 is IComparable ) )
			{
				IComparable comparableX = v1 as IComparable;
				IComparable comparableY = v2 as IComparable;
				wResult = comparableX.CompareTo(comparableY);
			}
			// ----------------------------------------------------------------------

			// Need to account for different sort orders.
			//
			if ( Infragistics.Win.UltraWinListView.Sorting.Descending == column.Sorting )
				wResult *= -1;

			return wResult;
		}

		#endregion

		private UltraListViewColumnBase column;
	}

	/// <summary>
	/// Comparer used to sort list view groups by the comparable values stored in their tags.
	/// </summary>
	public class GroupByValueSortComparer : System.Collections.IComparer
	{
		#region IComparer Members

		int System.Collections.IComparer.Compare(object x, object y)
		{
			UltraListViewGroup group1 = x as UltraListViewGroup;
			UltraListViewGroup group2 = y as UltraListViewGroup;
			if ( group1 == group2 )
				return 0;

			System.IComparable comparable1 = group1.Tag as System.IComparable;
			System.IComparable comparable2 = group2.Tag as System.IComparable;
			// A group whose Tag is not IComparable compares equal to every group.
			if( comparable1 == null || comparable2 == null )
				return 0;

			// Groups always sort ascending; no sort direction is applied here.
			return comparable1.CompareTo( comparable2 );
		}

		#endregion
	}
}
