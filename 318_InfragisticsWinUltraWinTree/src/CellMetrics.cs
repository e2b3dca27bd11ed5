/*
 * Computes and caches the height of one line of cell text for a column, and measures again only
 * when the control's metrics version changes. The height is the measured text, plus padding above
 * and below, plus the cell border's top and bottom widths, then adjusted for touch mode.
 */
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinTree
{
	// Caches the default cell height so we don't recalculate the 
	// default cell size too often
	//
	internal class CellMetrics
	{
		#region Member Variables

		private UltraTreeNodeColumn column;
		private int cachedDefaultCellHeight;
		/// <summary>
		/// -1 forces a measurement on first use when a control exists; with no control the version
		/// read is also -1, so the cached height stays 0.
		/// </summary>
		private int metricsVersion = -1;
		// These are readonly shared instances.
		//
		internal static readonly Size imagePadding = new Size(1, 1);
		internal static readonly Size textPadding = new Size(1, 1);

		// appearance properties resolved when measuring the cell text
		private const AppearancePropFlags CELLAPPPROPFLAGS = (AppearancePropFlags)65011720;

		#endregion Member Variables

		#region Constructor

		internal CellMetrics(UltraTreeNodeColumn column)
		{
			this.column = column;
		}
		#endregion //Constructor

		#region Methods

		#region DefaultCellHeight
		internal int CellTextHeight
		{
			get
			{
				int versionNumber = this.column.Control != null ? this.column.Control.MetricsVersion : -1;

				if (this.metricsVersion != versionNumber)
				{
					this.metricsVersion = versionNumber;
					
					AppearanceData appData = new AppearanceData();
					AppearancePropFlags	flags = CELLAPPPROPFLAGS;
					this.column.SettingsResolved.ResolveCellAppearance(ref appData, ref flags);

					// A fixed sample is measured so the height does not depend on any cell's
					// actual text.
					string cellText = "Wj";

					Size retValue = this.column.Metrics.MeasureString(cellText, ref appData, 0, false);
					int height = retValue.Height;

					// add some padding
					height += CellMetrics.textPadding.Height * 2;

					// Example: a measured height of 13 plus 1 of padding on each side gives 15,
					// and a border 1 pixel wide at top and bottom makes 17 before touch
					// adjustment.
					UIElementBorderWidths borderWidths = DrawUtility.CalculateBorderWidths(this.column.SettingsResolved.BorderStyleCell);

					height += borderWidths.Top + borderWidths.Bottom;

					height = this.AdjustForTouchMode( height );

					this.cachedDefaultCellHeight = height;
				}

				return this.cachedDefaultCellHeight;
			} 
		}
		#endregion // DefaultCellHeight

		#region AdjustForTouchMode
		/// <summary>
		/// Returns the height unchanged unless the column, its column set and the set's control all
		/// exist.
		/// </summary>
		private int AdjustForTouchMode( int height )
		{
			// ----------------------------------------------------------------
            if ( null == this.column )
                return height;

			UltraTreeColumnSet colSet = this.column.ColumnSet;

            if ( null == colSet )
                return height;

            UltraTree tree = colSet.Control;

            if ( null == tree )
                return height;

			return tree.AdjustForTouchMode( height );
			// ----------------------------------------------------------------
		}
		#endregion // AdjustForTouchMode

		#endregion //Methods	
	}
}
