/*
 * Holds one column drag's state: screen start point, target column and starting width.
 */
using System.Drawing;
using Infragistics.Win.UltraWinGrid;

namespace ColumnSizing
{
	internal class ColumnResizeInfo
	{
		public Point Origin { get; set; }
		public UltraGridColumn Column { get; set; }
		public int InitialWidth { get; set; }
	}
}
