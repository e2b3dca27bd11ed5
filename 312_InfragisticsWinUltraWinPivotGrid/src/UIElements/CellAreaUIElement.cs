/*
 * Lays out the data cells visible in the pivot grid's cell area. Positioning stops early unless
 * the control has a result with axes and the data source has at least one measure. Otherwise the
 * work is handed to CellLayout.PositionCells, together with the current scroll position, the row
 * and column counts, the recycled collection and the cell positions cached on the data view.
 */
using System;
using Infragistics.Win.UltraWinPivotGrid.Internal;
using Infragistics.Win.UltraWinPivotGrid.Data;
using Infragistics.Win.UltraWinPivotGrid.Events;
using Infragistics.Win.UltraWinPivotGrid.Selection;
using Infragistics.Win.UltraWinPivotGrid.DataExport;
using Infragistics.Shared;
using Infragistics.Olap.Core.Data;
using Infragistics.Olap.Core;
using Infragistics.Olap;
using System.Drawing;
using System.Windows.Forms;
using Infragistics.Win;
using System.Diagnostics.CodeAnalysis;
using Infragistics.Win.UIActionNotification;
using Infragistics.Win.UltraWinPivotGrid.PropertiesDialog;
using System.ComponentModel.Design;
using Infragistics.Win.UltraWinPivotGrid.EditorDataSource;
using Infragistics.Olap.Core.Data.Indexing;

namespace Infragistics.Win.UltraWinPivotGrid.UIElements
{
	public class CellAreaUIElement : UIElementBase
	{
		#region Constructor

		public CellAreaUIElement( UIElement parent )
			: base( parent )
		{
		}

		#endregion Constructor

		#region Base Class Overrides

		protected override void PositionChildElements( UltraPivotGrid control, Rectangle bounds, UIElementsCollection recycled )
		{
			Result result = control.Result;
			if ( result == null || result.Axes == null )
				return;

			OlapDataView dataView = control.DataView;

			var data = control.OlapData;
			// With no measures there are no values to show, so no cell elements are positioned at
			// all.
			if ( data == null || data.DataSourceInternal.Measures.Count < 1 )
				return;

			CellLayout.PositionCells( control.Metrics, this, control.ScrollManager.ScrollPosition, control.Rows.Count, control.Columns.Count, recycled, dataView.CellPositions );
		}

		#endregion Base Class Overrides

		#region UIRoleID

		internal override StyleUtils.Role? UIRoleID
		{
			get
			{
				// A null role means the area itself resolves no style role.
				return null;
			}
		}

		#endregion UIRoleID
	}
} // namespace  Infragistics.Win.UltraWinPivotGrid.UIElements
