// Stand-in for the vendor control library (not its code): the settings of the Details view (its columns and column headers).
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinListView
{
	public class UltraListViewDetailsSettings : UltraListViewViewSettingsBase
	{
		internal const bool defaultAllowColumnMoving = true;
		internal const bool defaultAllowColumnSizing = true;
		internal const bool defaultAllowColumnSorting = true;
		internal const bool defaultColumnsShowSortIndicators = true;
		internal const bool defaultSubItemColumnsVisibleByDefault = true;

		public bool AllowColumnMoving { get; set; } = defaultAllowColumnMoving;
		public bool AllowColumnSizing { get; set; } = defaultAllowColumnSizing;
		public bool AllowColumnSorting { get; set; } = defaultAllowColumnSorting;
		public bool ColumnsShowSortIndicators { get; set; } = defaultColumnsShowSortIndicators;
		public bool SubItemColumnsVisibleByDefault { get; set; } = defaultSubItemColumnsVisibleByDefault;
		public bool FullRowSelect { get; set; }
		public string NullText { get; set; } = string.Empty;
		public SubItemTipStyle SubItemTipStyle { get; set; }
		public ColumnAutoSizeMode ColumnAutoSizeMode { get; set; }
		private AutoFitColumns autoFitColumns;

		/// <summary>Whether the columns are sized to fill the view's width; a change raises Changed (the list view draws again).</summary>
		public AutoFitColumns AutoFitColumns
		{
			get { return this.autoFitColumns; }
			set { this.autoFitColumns = value; this.OnChanged(); }
		}
		public HeaderStyle ColumnHeaderStyle { get; set; }
		public ImageList ColumnHeaderImageList { get; set; }
		public Size ColumnHeaderImageSize { get; set; } = new Size(16, 16);
		public UIElementBorderStyle ColumnHeaderBorderStyle { get; set; }

		/// <summary>Whether the columns are sized to fill the width (AutoFitColumns is ResizeAllColumns).</summary>
		internal bool AutoFitColumnsResolved
		{
			get { return this.AutoFitColumns == AutoFitColumns.ResizeAllColumns; }
		}

		internal UIElementBorderStyle ColumnHeaderBorderStyleResolved
		{
			get { return this.ColumnHeaderBorderStyle != UIElementBorderStyle.Default ? this.ColumnHeaderBorderStyle : ColumnUltimateDefaults.ColumnHeaderBorderStyle; }
		}
	}
}
