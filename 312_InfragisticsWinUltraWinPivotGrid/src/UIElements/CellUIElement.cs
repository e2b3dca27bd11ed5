/*
 * Represents one data cell of the pivot grid. The result cell is kept as the element's context,
 * and the grid position is kept as a SimpleCell, with the row taken from Y and the column from X.
 * That pair is the key for click-driven selection, focus drawing, appearance, lazy PivotGridCell
 * lookup and hot-track matching. Layout picks the server-formatted text or the grid-formatted
 * text, applies cell padding and positioning appearance, then positions the sub-elements. The
 * border choices change when the data view is compact.
 */
using System;
using Infragistics.Olap;
using Infragistics.Olap.Core;
using Infragistics.Win.UltraWinPivotGrid.Data;
using Infragistics.Win.UltraWinPivotGrid.Internal;
using Infragistics.Win.UltraWinPivotGrid.Selection;
using SimpleCell = Infragistics.Win.UltraWinPivotGrid.Data.PivotGridCell.SimpleCell;
using Infragistics.Shared;
using Infragistics.Win.UltraWinTree;
using Infragistics.Win.UltraWinPivotGrid.Events;
using Infragistics.Win.UltraWinPivotGrid.Layout;
using Infragistics.Olap.Core.Data;
using System.Drawing;
using System.Windows.Forms;
using Infragistics.Win;
using System.Diagnostics.CodeAnalysis;
using Infragistics.Win.UIActionNotification;
using Infragistics.Win.UltraWinPivotGrid.Events.DropDown;
using Infragistics.Win.UltraWinPivotGrid.Events.KeyDown;

namespace Infragistics.Win.UltraWinPivotGrid.UIElements
{
	[SuppressMessage( "Microsoft.Maintainability", "CA1506:AvoidExcessiveClassCoupling" )]
	public class CellUIElement : PivotGridItemUIElement
	{
		#region Constructor

		public CellUIElement( UIElement parent, TableViewResultCell cell, Point gridPos, PositionFlags flags )
			: base( parent, flags, gridPos, cell )
		{
			// Builds simpleCell from gridPos. Until it exists, selection, focus, appearance and
			// hot tracking all return null or false.
			this.Initialize( flags, gridPos, cell );
		}

		#endregion Constructor

		#region Base Class Overrides

		#region Initialize

		/// <summary>
		/// Each call replaces simpleCell, so the row/column pair always follows the latest gridPos.
		/// </summary>
		internal override void Initialize( PositionFlags flags, Point gridPos, object context )
		{
			base.Initialize( flags, gridPos, context );
			// The row comes first. A gridPos of (X=3, Y=7) becomes row 7, column 3.
			this.simpleCell = new SimpleCell( gridPos.Y, gridPos.X );
		}

		#endregion Initialize

        #region SimpleCell
		
        /// <summary>
        /// Row/column identity of this cell; it is null until Initialize runs.
        /// </summary>
        private SimpleCell simpleCell;
		
        #endregion SimpleCell

		#region SelectableItem

		/// <summary>
		/// Returns the corresponding <see cref="ISelectableItem"/> for this UI element.
		/// </summary>
		public override ISelectableItem SelectableItem
		{
			get
			{
				UltraPivotGrid control = this.PivotGrid;
				// A locked UI yields no selectable item, so clicks select nothing.
				if ( control == null || this.simpleCell == null || control.IsUILocked )
					return null;

				SelectableItem result = null;

				// The cell's click action picks the item. Activate and SelectCell give a cell
				// item, SelectColumn gives this cell's whole column, SelectRow gives its whole
				// row, and None leaves the result null.
				switch ( PivotGridCell.GetClickAction( control, this.simpleCell.Row, this.simpleCell.Column ) )
				{
					case CellClickAction.Activate:
					case CellClickAction.SelectCell:
						result = new CellSelectableItem( this.simpleCell.Row, this.simpleCell.Column, control );
						break;
					case CellClickAction.SelectColumn:
						result = new ColumnSelectableItem( this.simpleCell.Column, control );
						break;
					case CellClickAction.SelectRow:
						result = new RowSelectableItem( this.simpleCell.Row, control );
						break;
					case CellClickAction.None:
						break;
				}

				return result;
			}
		}

		#endregion SelectableItem

		#region DrawsFocusRect

		/// <summary>
		/// Gets a value indicating whether this UIElement draws focus. (Read-Only) (Inherited from UIElement)
		/// </summary>
		/// <seealso cref="UIElement.DrawFocus(ref UIElementDrawParams)"/>
		/// <seealso cref="UIElement.HasFocus"/>
		protected override bool DrawsFocusRect
		{
			get
			{
				if ( this.simpleCell == null )
					return false;

				UltraPivotGrid pivotGrid = this.PivotGrid;
				if ( pivotGrid == null )
					return false;
				
				// Only the grid's active cell draws a focus rectangle.
				return pivotGrid.IsActiveCell( simpleCell.Row, simpleCell.Column );
			}
		}

		#endregion DrawsFocusRect

		#endregion Base Class Overrides

		#region Public Properties

		public PivotGridCell Cell
		{
			// Passes create = true, so asking for Cell brings the PivotGridCell into being. Hot
			// tracking uses GetCell(false) instead.
			get { return this.GetCell( true ); }
		}		

		#endregion Public Properties

		#region Internal Properties

		/// <summary>
		/// Returns null when there is no grid or no simpleCell. Otherwise the create flag goes
		/// straight to PivotGridCell.GetCell.
		/// </summary>
		private PivotGridCell GetCell( bool create )
		{
			UltraPivotGrid control = this.PivotGrid;
			if ( control == null || this.simpleCell == null )
				return null;

			return PivotGridCell.GetCell( control, this.simpleCell.Row, this.simpleCell.Column, create );
		}

		#region ResultCell

		internal TableViewResultCell ResultCell
		{
			get
			{
				// The TableViewResultCell passed to the constructor, stored as the primary
				// context.
				return this.PrimaryContext as TableViewResultCell;
			}
		}

		#endregion ResultCell

		#region IsEmpty

		/// <summary>
		/// When an override returns true, the text is forced empty and the role becomes EmptyCell.
		/// </summary>
		public virtual bool IsEmpty
		{
			get
			{
				return false;
			}
		}

		#endregion IsEmpty

		#region IsCellValid

		private bool IsCellValid
		{
			get
			{
				UltraPivotGrid pivotGrid = this.PivotGrid;
				if ( pivotGrid == null )
					return false;

				Point gPos = this.GridPosition;
				int rowIndex = gPos.Y;
				int columnIndex = gPos.X;

				// The position must lie within the current counts. With 5 rows, Y = 5 is out of
				// range, and both layout and appearance are then skipped.
				if ( rowIndex >= pivotGrid.Rows.Count || columnIndex >= pivotGrid.Columns.Count )
					return false;
				return true;
			}
		}

		#endregion // IsCellValid

		#endregion Internal Properties

		#region Overrides

		#region PositionChildElements

		protected override void PositionChildElements( UltraPivotGrid control, Rectangle bounds, UIElementsCollection recycled )
		{
			if ( !this.IsCellValid )
				return;

			TableViewResultCell resultCell = this.ResultCell;

			// A null value is treated like an empty cell, and the text becomes string.Empty.
			bool isEmpty = this.IsEmpty || resultCell.Value == null;
			object value = isEmpty ? null : resultCell.Value;
			Type type = isEmpty ? null : value.GetType();
			if ( !isEmpty )
				Utilities.IsNumericType( type );

			// The server's formatted value is the default text. The grid's own formatting may
			// replace it below.
			string text = isEmpty ? string.Empty : resultCell.FormattedValue;

			UltraPivotGrid pivotGrid = this.PivotGrid;
            Point gPos = this.GridPosition;
			int rowIndex = gPos.Y;
			int columnIndex = gPos.X;

			if ( !isEmpty && pivotGrid != null )
			{
				PivotGridColumn pivotColumn = pivotGrid.Columns[ columnIndex, false ];
				// The grid formats the value itself only when the column lookup returns a column
				// whose UseServerFormat is false.
				if ( pivotColumn != null && !pivotColumn.UseServerFormat )
				{
					text = PivotGridCell.GetFormattedValue( pivotGrid, rowIndex, columnIndex, resultCell );
				}
			}

			Rectangle contentRect = bounds;
			// Cell padding is taken off the bounds before the text is positioned.
			PivotGridUtilities.ApplyPadding( ref contentRect, Metrics.CellPadding );

			AppearanceData appearanceData = new AppearanceData();
			// Only the positioning properties are requested. They resolve through InitAppearance,
			// the same path used for drawing.
			AppearancePropFlags requestedProps = PositioningPropFlags;

			this.InitAppearance( ref appearanceData, ref requestedProps );

			this.PositionSubElements( control, contentRect, recycled, text, ref appearanceData );
		}

		#endregion PositionChildElements

		#region HasLeftBorder

		protected override bool HasLeftBorder
		{
			get
			{
				// Cells in the first column draw no left border.
				return !FirstColumn;
			}
		}

		#endregion HasLeftBorder

		#region HasTopBorder

		protected override bool HasTopBorder
		{
			get
			{
				UltraPivotGrid pivotGrid = this.PivotGrid;
				OlapDataView dataView = pivotGrid != null ? pivotGrid.DataView : null;
				// In compact view cells draw no top border. HasBottomBorder then always returns
				// true.
				if (dataView != null && dataView.Compact)
					return false;

				return !FirstRow;
			}
		}

		#endregion HasTopBorder

		#region HasBottomBorder

		protected override bool HasBottomBorder
		{
			get
			{
				UltraPivotGrid pivotGrid = this.PivotGrid;
				OlapDataView dataView = pivotGrid != null ? pivotGrid.DataView : null;
				if (dataView != null && dataView.Compact)
					return true;

				return base.HasBottomBorder;
			}
		}

		#endregion HasBottomBorder

		#region InitAppearance

		protected override void InitAppearance( ref AppearanceData appearance, ref AppearancePropFlags requestedProps )
		{
			UltraPivotGrid pivotGrid = this.PivotGrid;
			if (pivotGrid == null || this.simpleCell == null)
				return;

			// An out-of-range position leaves the appearance untouched.
			if ( !this.IsCellValid )
				return;

			pivotGrid.AppearanceManager.ResolveCellAppearance(
				ref appearance,
				ref requestedProps,
				this.ResultCell,
                this.simpleCell.Row,
                this.simpleCell.Column,
				this.UIRole
				);
		}

		#endregion InitAppearance

		#region GetContext

		public override object GetContext( Type type, bool checkParentElementContexts )
		{
			// A null type yields the cell itself. Row and column contexts are reached through
			// Cell, so the cell gets created.
			if ( type == null || type == typeof( PivotGridCell ) )
				return this.Cell;
			else if ( type == typeof( PivotGridRow ) )
				return this.Cell.Row;
			else if ( type == typeof( PivotGridColumn ) )
				return this.Cell.Column;
			else
				return base.GetContext( type, checkParentElementContexts );
		}

		#endregion GetContext

		#region ItemExists

		protected override bool ItemExists
		{
			get
			{
				// The item exists only if the row exists and that row holds a cell at this column.
				PivotGridRow row = this.PivotGrid.Rows[ this.GridPosition.Y, false ];
				if ( row == null )
					return false;

				return null != row.Cells[ this.GridPosition.X, false ];
			}
		}

		#endregion ItemExists

		#region HotTrackContext

        /// <summary>
        /// Gets the context associated with this element in global context.
        /// </summary>
        protected internal override object HotTrackContext
        {
            get
            {
                // Prefers an existing PivotGridCell without creating one, and falls back to the
                // plain simpleCell.
                object result = this.GetCell( false );

                if ( result == null )
                    return this.simpleCell;

                return result;
            }
        } 
        #endregion //HotTrackContext

		#region HotTrackContextEquals

		internal override bool HotTrackContextEquals( object value )
		{
			PivotGridCell otherCell = value as PivotGridCell;
			if ( otherCell != null )
			{
				// if its the pivot grid cell itself that matches then we have a winner
				//
				if ( object.ReferenceEquals( this.GetCell( false ), otherCell ) )
					return true;
			}

			// Matches either form that HotTrackContext can return: the same PivotGridCell
			// instance, or a SimpleCell at the same position.
			return SimpleCell.IsSameAs( value as SimpleCell, this.simpleCell );
		}

		#endregion HotTrackContextEquals

		#region UIRoleID

		internal override StyleUtils.Role? UIRoleID
		{
			get
			{
				return this.IsEmpty ? StyleUtils.Role.EmptyCell : StyleUtils.Role.Cell;
			}
		}

		#endregion UIRoleID

		#endregion Overrides
	}
} // namespace  Infragistics.Win.UltraWinPivotGrid.UIElements
