/*
 * Represents one column header cell, possibly one level of a multi-row header. Only the element in
 * the last header row is primary. The primary element maps to a PivotGridColumn and alone offers
 * the sort indicator, selection, sorting on click and resizing. A Sort click action cycles the
 * column's sort direction, and holding Shift adds the column to the existing sort instead of
 * replacing it. Through IHorizontalResizer, the resizer child raises ColumnResizing before a width
 * change, and SetColumnWidth applies the change and raises ColumnResized.
 */
using System;
using HorizontalResizerUIElement = Infragistics.Win.UltraWinPivotGrid.UIElements.HorizontalResizerUIElement;
using Infragistics.Win.UltraWinPivotGrid.Layout;
using Infragistics.Win.UltraWinPivotGrid.Internal;
using Infragistics.Win.UltraWinPivotGrid.Data;
using Infragistics.Win.UltraWinPivotGrid.Events;
using Infragistics.Win.UltraWinPivotGrid.Selection;
using Infragistics.Win.UltraWinPivotGrid.Events.DropDown;
using Infragistics.Olap.Core;
using Infragistics.Olap;
using System.Drawing;
using System.Windows.Forms;
using Infragistics.Win;
using System.ComponentModel;
using System.Diagnostics.CodeAnalysis;
using Infragistics.Win.UIActionNotification;
using Infragistics.Win.UltraWinPivotGrid.Events.KeyDown;
using Infragistics.Shared;

namespace Infragistics.Win.UltraWinPivotGrid.UIElements
{
	[SuppressMessage( "Microsoft.Maintainability", "CA1506:AvoidExcessiveClassCoupling" )]
	public class ColumnHeaderUIElement : HeaderUIElement, HorizontalResizerUIElement.IHorizontalResizer
	{
		#region Member Variables

		/// <summary>
		/// Created on first use and reinitialized afterwards, so one indicator element is reused
		/// across layouts.
		/// </summary>
		private SortIndicatorUIElement sortIndicator;

		#endregion Member Variables

		#region Constructor

		public ColumnHeaderUIElement( UIElement parent, TableViewHeaderCell header, PositionFlags flags, Point gridPos, Size span )
			: base( parent, header, flags, gridPos, span )
		{
		}

		#endregion Constructor

		#region Base Class Overrides

		#region ImageSize

		protected override Size ImageSize
		{
			get
			{
				// cache null checks
				//
				UltraPivotGrid pivotGrid = this.PivotGrid;
				if ( pivotGrid == null )
					return Size.Empty;

				// The image is a square based on the header height, then reduced by header
				// padding. A height of 20 gives 20x20 before padding.
				int imageSize = pivotGrid.Metrics.ColumnHeaderHeight;
				Size baseSize = new Size( imageSize, imageSize );
				
				PivotGridUtilities.ApplyPadding( ref baseSize, Metrics.HeaderPadding );

				return baseSize;
			}
		}

		#endregion ImageSize

		#endregion Base Class Overrides

		#region Overrides

		#region AxisType

		internal override AxisType AxisType
		{
			get
			{
				return AxisType.Columns;
			}
		}

		#endregion AxisType

		#region AxisItemIsValid

		internal override bool AxisItemIsValid
		{
			get
			{
				UltraPivotGrid control = this.PivotGrid;
				if ( control == null )
					return false;

				int columnCount = control.Columns.Count;

				// An X at or beyond the column count means the header no longer maps to a column.
				if ( this.GridPosition.X >= columnCount )
					return false;

				return true;
			}
		}

		#endregion AxisItemIsValid

		#region SortIndicator

		internal override SortIndicatorUIElement SortIndicator
		{
			get
			{
				if ( !this.IsPrimary )
					return null;

				// Hidden visibility gives no indicator. Otherwise the cached element is created or
				// refreshed with the current visibility and direction.
				SortIndicatorVisibility visibility = PivotGridColumn.GetSortIndicatorVisibility( this.PivotGrid, this.GridPosition.X );

				if ( visibility == SortIndicatorVisibility.Hidden )
					return null;

				if ( this.sortIndicator == null )
				{
					this.sortIndicator = new SortIndicatorUIElement( this, visibility, this.SortDirection );
				}
				else
				{
					this.sortIndicator.Initialize( visibility, this.SortDirection );
				}

				return this.sortIndicator;
			}
		} 

		#endregion SortIndicator

		#region SortDirection

		internal override ListSortDirection? SortDirection
		{
			get
			{
				return PivotGridColumn.GetSortDirection( this.PivotGrid, this.GridPosition.X );
			}
		}

		#endregion SortDirection

		#region PositionChildElements

		protected override void PositionChildElements( UltraPivotGrid control, Rectangle bounds, UIElementsCollection recycled )
		{
			base.PositionChildElements( control, bounds, recycled );

			HorizontalResizerUIElement resizer = this.Resizer;
			// The resizer is added after the children positioned by the base class.
			if ( resizer != null )
				this.ChildElements.Add( resizer );
		}

		#endregion PositionChildElements

		#region SelectableItem

		/// <summary>
		/// Returns the corresponding <see cref="ISelectableItem"/> for this UI element.
		/// </summary>
		public override ISelectableItem SelectableItem
		{
			get
			{
				UltraPivotGrid control = this.PivotGrid;
				if ( control == null || control.IsUILocked )
					return null;

				// Non-primary header levels cannot be selected.
				if ( !this.IsPrimary )
					return null;

				TableViewHeaderCell header = this.Header;
				if ( header == null )
					return null;

				SelectableItem result = null;

				switch ( PivotGridColumn.GetHeaderClickAction( control, header.ColumnIndex ) )
				{
					case ColumnHeaderClickAction.None:
						break;

					// the headerheaderelement will take care of this for the primary item
					// and click on the primary row header for this column will work as well
					//
					case ColumnHeaderClickAction.Sort:
						break;

					default:
						// Any action other than None or Sort selects the header's whole column.
						result = new ColumnSelectableItem( header.ColumnIndex, control );
						break;
				}

				return result;
			}
		}

		#endregion SelectableItem

		#region HasTopBorder

		protected override bool HasTopBorder
		{
			get
			{
				return !this.FirstRow;
			}
		}

		#endregion HasTopBorder

		#region HasLeftBorder

		protected override bool HasLeftBorder
		{
			get
			{
				return !this.FirstColumn;
			}
		}

		#endregion HasLeftBorder

		#region IsPrimary

		internal override bool IsPrimary
		{
			get
			{
				// Only the bottom header row corresponds to a single column. Upper rows span
				// groups.
				return this.LastRow;
			}
		}

		#endregion IsPrimary

		#region Column

		public PivotGridColumn Column
		{
			get
			{
				if ( !this.IsPrimary )
					return null;

				UltraPivotGrid pivotGrid = this.PivotGrid;
				if ( pivotGrid == null )
					return null;

				// No column while the element is not UI-active. Otherwise the column is looked up
				// with create = true.
				if ( !this.UIActive )
					return null;

				return pivotGrid.Columns[ GridPosition.X, true ];
			}
		}

		#endregion Column

		#region AxisItem

		protected override PivotGridAxisItemBase AxisItem
		{
			get
			{
				if ( !this.IsPrimary )
					return null;

				return this.Column;
			}
		}

		#endregion AxisItem

		#region GetContext

		public override object GetContext( Type type, bool checkParentElementContexts )
		{
			if ( type == typeof( PivotGridColumn ) )
				return this.Column;

			return base.GetContext( type, checkParentElementContexts );
		}

		#endregion GetContext

		#region HotTrackContextEquals

		internal override bool HotTrackContextEquals( object value )
		{
			return base.HotTrackContextEquals( value );
		}

		#endregion HotTrackContextEquals

		#region OnClick

		/// <summary>
		/// Should be called to simulate a 'click' on the element.
		/// </summary>
		protected override void OnClick()
		{
			bool handled = false;

			UltraPivotGrid control = this.PivotGrid;

			if ( control == null || control.IsUILocked )
				return;

			// Sorting is handled only for primary headers whose click action is Sort. Every other
			// click goes to base.OnClick.
			if ( this.IsPrimary )
			{
				ColumnHeaderClickAction action = PivotGridColumn.GetHeaderClickAction( control, GridPosition.X );

				if ( action == ColumnHeaderClickAction.Sort )
				{
					int columnIndex = this.GridPosition.X;
					ListSortDirection? direction = PivotGridColumn.GetSortDirection( control, columnIndex );

					Sort( control, columnIndex, direction );

					handled = true;
				}
			}

			if ( !handled )
				base.OnClick();
		}

		#endregion OnClick

		#region Sort

		internal static void Sort( UltraPivotGrid control, int columnIndex, ListSortDirection? direction )
		{
			// Moves from the current direction, which may be null when the column is unsorted, to
			// the next direction.
			ListSortDirection newSortDirection = SortedColumnsCollection.NextSortDirection( direction );

			// Without Shift, the new sort replaces existing sorts. With Shift held, replace is
			// false and the column is added to them.
			bool replace = !PivotGridUtilities.IsShiftKeyDown;

			control.SortedColumns.Sort( columnIndex, newSortDirection, replace );
		}

		#endregion // Sort

		#region RaiseColumnResizing

		internal bool RaiseColumnResizing( UIAction uiAction )
		{
			UltraPivotGrid pivotGrid = this.PivotGrid;
			if ( pivotGrid == null )
				return false;

			ColumnResizingEventArgs e = new ColumnResizingEventArgs( pivotGrid.Data, this.GridPosition.X, uiAction );
			pivotGrid.OnColumnResizing( e );
			// True unless a handler cancels. The method also returns false when there is no grid.
			return !e.Cancel;
		}

		#endregion // RaiseColumnResizing

		#region SetColumnWidth

		internal void SetColumnWidth( int? value, UIAction uiAction )
		{
			UltraPivotGrid pivotGrid = this.PivotGrid;
			if ( pivotGrid == null )
				return;

			PivotGridColumn column = pivotGrid.Columns[ this.GridPosition.X, true ];

			// A null width resets the column, as the double-click auto-size does. Otherwise the
			// width is assigned.
			if ( value == null )
			{
				column.ResetWidth();
			}
			else
				column.Width = value.Value;
			
			// Reports column.Width as read back after the change. ColumnResizing is raised by the
			// callers, not here.
			ColumnResizedEventArgs e = new ColumnResizedEventArgs( pivotGrid.Data, this.GridPosition.X, column.Width, uiAction );
			pivotGrid.OnColumnResized( e );
		}

		#endregion // SetColumnWidth

		#region IHorizontalResizer Implementation

		int HorizontalResizerUIElement.IHorizontalResizer.InitialWidth
		{
			get
			{
				// Resizing starts from the header's current on-screen width.
				return Rect.Width;
			}
		}

		int HorizontalResizerUIElement.IHorizontalResizer.MinimumWidth
		{
			get
			{
				// A drag can't make the header narrower than 10 pixels.
				return 10;
			}
		}

		void HorizontalResizerUIElement.IHorizontalResizer.OnResizeComplete( int width )
		{
			this.SetColumnWidth( width, UIAction.MouseDrag );
		}

		bool HorizontalResizerUIElement.IHorizontalResizer.CanResize
		{
			get
			{
				if ( !this.IsPrimary )
					return false;

				UltraPivotGrid pivotGrid = this.PivotGrid;
				// A column's own AllowResize takes precedence. When the lookup returns no column,
				// the grid-wide AllowColumnResize decides.
				PivotGridColumn column = pivotGrid != null ? pivotGrid.Columns[ this.GridPosition.X, false ] : null;
				if ( column != null )
					return column.AllowResize;
				
				return pivotGrid != null && pivotGrid.AllowColumnResize;
			}
		}

		bool HorizontalResizerUIElement.IHorizontalResizer.CanAutoSize
		{
			get
			{
				UltraPivotGrid pivotGrid = this.PivotGrid;
				PivotGridColumn column = pivotGrid != null ? pivotGrid.Columns[ this.GridPosition.X, false ] : null;
				// Auto-size is allowed unless a column exists with AutoSizing set to Disabled.
				return column == null || column.AutoSizing != AutoSizingMode.Disabled;
			}
		}

		void HorizontalResizerUIElement.IHorizontalResizer.OnDoubleClick()
		{
			// A cancelled ColumnResizing aborts the double-click. Otherwise the width is reset.
			if ( !this.RaiseColumnResizing( UIAction.MouseDoubleClick ) )
				return;

			this.SetColumnWidth( null, UIAction.MouseDoubleClick );
		}

		bool HorizontalResizerUIElement.IHorizontalResizer.OnResizing()
		{
			return this.RaiseColumnResizing( UIAction.MouseDrag );
		}

		#endregion IHorizontalResizer Implementation

		#region IsSelected

		internal override bool IsSelected( UltraPivotGrid control )
		{
			if ( !this.IsPrimary )
				return false;

			// Non-primary headers never report a selected column.
			return control.Selection.IsColumnSelected( this.GridPosition.X );
		}	

		#endregion IsSelected

		#region HasSelectedCells

		internal override bool HasSelectedCells( UltraPivotGrid control )
		{
			if ( !this.IsPrimary )
				return false;

			return control.Selection.HasSelectedCell( AxisType.Columns, this.GridPosition.X );
		}

		#endregion HasSelectedCells

		#region ItemExists

		protected override bool ItemExists
		{
			get
			{
				UltraPivotGrid pivotGrid = this.PivotGrid;
				int columnIndex = this.GridPosition.X;
				// A column index beyond the count means the item is gone, before the column lookup
				// is tried.
				if ( columnIndex >= pivotGrid.Columns.Count )
					return false;

				return null != pivotGrid.Columns[ columnIndex, false ];
			}
		}

		#endregion ItemExists

		#region ResolveAppearance

		internal override void ResolveAppearance( UltraPivotGrid control, UIStates state, ref AppearanceData appearance, ref AppearancePropFlags requestedProps )
		{
			// Non-primary levels pass a null index, so no column-specific appearance is applied to
			// them.
			int? itemIndex = this.IsPrimary 
				? (int?)this.GridPosition.X : null;

			control.AppearanceManager.ResolveColumnHeaderAppearance(
				ref appearance,
				ref requestedProps,
				this.Header,
				itemIndex,
				state,
				this.UIRole
				);
		}		

		#endregion ResolveAppearance

		#region UIRoleID

		internal override StyleUtils.Role? UIRoleID
		{
			get
			{
				return StyleUtils.Role.ColumnHeader;
			}
		}

		#endregion UIRoleID

		#region SupportsGestures

		/// <summary>
		/// Gets a value indicating whether this element supports 'flick' and other touch gestures.
		/// </summary>
		protected internal override bool SupportsGestures
		{
			get
			{
				int columnIndex = this.GridPosition.X;
				var headerClickAction = PivotGridColumn.GetHeaderClickAction( this.PivotGrid, columnIndex );
				// Touch gestures are enabled only when clicking the header has no action.
				return ColumnHeaderClickAction.None == headerClickAction;
			}
		}

		#endregion SupportsGestures

		#endregion Overrides
	}
} // namespace  Infragistics.Win.UltraWinPivotGrid.UIElements
