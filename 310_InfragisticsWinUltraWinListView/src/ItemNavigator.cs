/*
 * Works out keyboard-navigation targets and layout positions for one list view item. The
 * constructor stores the item and its owning control. Every member then reads the control's
 * current view style, alignment, resolved item settings and metrics, so results follow the layout
 * at the moment of the call and nothing is cached. Directional lookups step through the control's
 * flat visible-items collection, by one item or by a whole logical row, and skip items that the
 * resolved settings report as disabled. When groups are shown, VerifyTargetItem remaps a result
 * that lands in another group. Paging and hit testing rebuild positions from item indexes and
 * fixed item sizes through Location, GroupFromPoint and ItemFromPoint.
 */
using System;
using System.Collections.Generic;
using System.Drawing;

namespace Infragistics.Win.UltraWinListView
{
	/// <summary>
	/// Helper class to navigate within VisibleItemsCollection.
	/// </summary>
	internal class ItemNavigator
	{
		#region Private Variables

		/// <summary>
		/// Origin of every lookup; it is set once in the constructor and never reassigned.
		/// </summary>
		UltraListViewItem item;
		UltraListView listView;

		#endregion // Private Variables

		#region Constructor

		/// <summary>
		/// Initializes a new instance of <see cref="ItemNavigator"/>.
		/// </summary>
		/// <param name="item"></param>
		internal ItemNavigator( UltraListViewItem item )
		{
			this.item = item;
			// A null control makes construction throw, so later members dereference listView
			// without further checks.
			this.listView = item.Control;

			if ( listView == null )
				throw new ArgumentNullException( "CellNavigator instance created with null UltraListView - no can do" );
		}

		#endregion // Constructor

		#region Properties

		#region ItemsPerLogicalRow

		/// <summary>
		/// Counts the items across one logical row, or down one logical column when items flow top
		/// to bottom. Details and List give 1 unless IsMultiColumnList is set; multi-column lists
		/// divide the viewable height by the list item height. Iconic views divide the viewable
		/// width or height by the iconic item width or height, chosen by alignment; e.g. a
		/// 500-pixel width with 96-pixel items gives 5. The result is clamped to at least 1 because
		/// callers divide by it and take remainders.
		/// </summary>
		private int ItemsPerLogicalRow
		{
			get
			{
				UltraListViewStyle view = this.listView.View;
				Size viewableArea = this.listView.Metrics.ItemViewableAreaSize;
				int count = 1;

				if ( view == UltraListViewStyle.Details || view == UltraListViewStyle.List )
				{
					if ( this.listView.ItemSettingsResolved.IsMultiColumnList )
					{
						int itemHeight = this.listView.ItemMetrics.ItemHeightList;
						// Integer division drops a partly visible row; e.g. a 230-pixel height
						// with 20-pixel items gives 11.
						count = viewableArea.Height / itemHeight;
					}
				}
				else
				{
					bool horizontal = this.ItemsPositionedFromLeftToRight;
					Size itemSize = this.listView.ItemSettingsResolved.GetItemSizeIconic( false );
					int itemWidthOrHeight = horizontal ? itemSize.Width : itemSize.Height;
					count = horizontal
						? viewableArea.Width / itemWidthOrHeight
						: viewableArea.Height / itemWidthOrHeight;
				}

				// Defensive measure to ensure we always return 1 or greater.
				return Math.Max( count, 1 );
			}
		}

		#endregion // ItemsPerLogicalRow

		#region ItemsPositionedFromLeftToRight

		private bool ItemsPositionedFromLeftToRight
		{
			get
			{
				// Only LeftToRight counts as horizontal flow; every other alignment is handled as
				// top-to-bottom.
				return this.listView.ItemSettingsResolved.Alignment == ItemAlignment.LeftToRight;
			}
		}

		#endregion // ItemsPositionedFromLeftToRight

		#region ItemToTheLeft

		/// <summary>
		/// Null in Details and single-column List views, or when no enabled item lies in that
		/// direction.
		/// </summary>
		public UltraListViewItem ItemToTheLeft
		{
			get
			{
				return this.GetItemToRightOrLeft( NavigationDirection.Left );
			}
		}

		#endregion // ItemToTheLeft

		#region ItemToTheRight

		public UltraListViewItem ItemToTheRight
		{
			get
			{
				return this.GetItemToRightOrLeft( NavigationDirection.Right );
			}
		}

		#endregion // ItemToTheRight

		#region ItemAbove

		/// <summary>
		/// Unlike left and right, above and below also work in Details and single-column List,
		/// where they move one item at a time.
		/// </summary>
		public UltraListViewItem ItemAbove
		{
			get
			{
				return this.GetItemAboveOrBelow( NavigationDirection.Above );
			}
		}

		#endregion // ItemAbove

		#region ItemBelow

		public UltraListViewItem ItemBelow
		{
			get
			{
				return this.GetItemAboveOrBelow( NavigationDirection.Below );
			}
		}

		#endregion // ItemBelow

		#region FirstItem

		/// <summary>
		/// Scans the control-wide collection and ignores groups; null when it is empty or no item
		/// is enabled.
		/// </summary>
		public UltraListViewItem FirstItem
		{
			get
			{
				VisibleItemsCollection items = this.listView.VisibleItems;
				int count = items.Count;
				ItemSettingsResolved settings = this.listView.ItemSettingsResolved;

				for ( int i = 0; i < count; i++ )
				{
					UltraListViewItem item = items[i];
					if ( settings.IsEnabled( item ) )
						return item;
				}

				return null;
			}
		}

		#endregion // FirstItem

		#region LastItem

		/// <summary>
		/// Mirror of FirstItem that scans from the end, with the same null result for empty or
		/// fully disabled collections.
		/// </summary>
		public UltraListViewItem LastItem
		{
			get
			{
				VisibleItemsCollection items = this.listView.VisibleItems;
				int count = items.Count;
				ItemSettingsResolved settings = this.listView.ItemSettingsResolved;

				for ( int i = count - 1; i >= 0; i-- )
				{
					UltraListViewItem item = items[i];
					if ( settings.IsEnabled( item ) )
						return item;
				}

				return null;
			}
		}

		#endregion // LastItem

		#region Location

		/// <summary>
		/// Gets the location of the item inside the UltraListView's <see cref="UltraListView.Metrics"/>.
		/// </summary>
		public Point Location
		{
			// Rebuilds the item's top-left corner in item-container coordinates from its index and
			// the resolved item size, not from painted elements. In grouped views the index within
			// the group is used, and the result is shifted down by earlier groups and this group's
			// header.
			get
			{
				// Point to return.
				Point pt = new Point( -1, -1 );

				// Get settings.
				bool showGroups = this.listView.ShowGroupsResolved;
				int preceedingHeight = showGroups ? this.HeightOfPreceedingGroups : 0;
				preceedingHeight += showGroups 
					? this.listView.GroupMetrics.GetGroupHeaderHeight( this.item.Group ) : 0;
				Size containerSize = this.listView.Metrics.ItemContainerSize;
				int itemsPerRow = this.ItemsPerLogicalRow;
				bool itemsFromLeft = this.ItemsPositionedFromLeftToRight;
				bool iconic = this.listView.IsViewIconic;
				VisibleItemsCollection items = showGroups
					? this.item.Group.VisibleItems 
					: this.listView.VisibleItems;
				int itemIndex = showGroups ? this.item.VisibleIndexInGroup : this.item.VisibleIndex;

				Size itemSize = this.listView.ItemSettingsResolved.ItemSize;

				if ( this.listView.View == UltraListViewStyle.Details 
					|| 
					( this.listView.View == UltraListViewStyle.List && ! this.listView.ViewSettingsList.MultiColumn ) )
				{
					pt.X = 0;
					// One item per row; e.g. index 7 with 20-pixel items sits at Y 140.
					pt.Y = itemSize.Height * itemIndex;
				}
				else
				{
					if ( itemsFromLeft )
					{
						// Row-major layout; e.g. with 5 per row, index 12 is row 2, slot 2, so the
						// point is (2 * width, 2 * height).
						int logicalRowIndex = itemIndex / itemsPerRow;
						int indexWithinLogicalRow = itemIndex % itemsPerRow;
						pt.Y = logicalRowIndex * itemSize.Height;
						pt.X = indexWithinLogicalRow * itemSize.Width;
					}
					else
					{
						// Column-major layout, where ItemsPerLogicalRow counts items per column;
						// e.g. with 5 per column, index 12 is column 2, slot 2. List view uses
						// ColumnWidthList as the column width instead of the item width.
						int logicalColumnIndex = itemIndex / itemsPerRow;
						int indexWithinLogicalColumn = itemIndex % itemsPerRow;

						int columnWidth = this.listView.View == UltraListViewStyle.List
							? this.listView.ItemSettingsResolved.ColumnWidthList
							: itemSize.Width;
						pt.X = columnWidth * logicalColumnIndex;
						pt.Y = indexWithinLogicalColumn * itemSize.Height;
					}
				}

				// Offset the vertical position of the item by the group
				// header and accumulated preceeding group heights.
				pt.Y += preceedingHeight;

				return pt;
			}
		}

		#endregion // Location

		#region HeightOfPreceedingGroups

		/// <summary>
		/// Sums the heights of visible groups before the item's group and stops at that group; 0
		/// when groups are hidden.
		/// </summary>
		private int HeightOfPreceedingGroups
		{
			get
			{
				bool showGroups = this.listView.ShowGroupsResolved;
				int preceedingHeight = 0;
				if ( showGroups )
				{
					VisibleGroupsCollection groups = this.listView.VisibleGroups;
					int groupsCount = groups.Count;
					for ( int i = 0; i < groupsCount; i++ )
					{
						UltraListViewGroup currentGroup = groups[i];
						if ( this.item.Group == currentGroup )
							break;

						preceedingHeight += this.listView.GroupMetrics.GetGroupHeight( currentGroup );
					}
				}

				return preceedingHeight;
			}
		}

		#endregion // HeightOfPreceedingGroups

		#region LogicalRowsPerPage

		/// <summary>
		/// Counts the logical rows in one page. For iconic or multi-column layouts, left-to-right
		/// flow pages vertically (height / item height) and top-to-bottom flow pages horizontally
		/// (width / item width). Otherwise the count is height / item height; e.g. 400 / 32 gives
		/// 12. The result is clamped to at least 1.
		/// </summary>
		private int LogicalRowsPerPage
		{
			get
			{
				Size viewableRect = this.listView.Metrics.ItemViewableAreaSize;
				Size itemSize = this.listView.ItemSettingsResolved.ItemSize;
				bool horizontal = this.ItemsPositionedFromLeftToRight;
				bool iconic = this.listView.IsViewIconic;
				bool multiColumn  = this.listView.ItemSettingsResolved.IsMultiColumnList;
				int pageRowCount = 0;

				if ( iconic || multiColumn )
				{
					// All iconic items can appear in different places horizontally or vertically.
					// Multi-column list view can also be n rows to the right or bottom.
					pageRowCount = horizontal
						? viewableRect.Height / itemSize.Height
						: viewableRect.Width / itemSize.Width;
				}
				else
				{
					pageRowCount = viewableRect.Height / itemSize.Height;
				}

				// Defensive measure to ensure we always return 1 or greater.
				return Math.Max( pageRowCount, 1 );
			}
		}

		#endregion // LogicalRowsPerPage

		#region LogicalColumn

		/// <summary>
		/// Gives the item's slot within its logical row, using the in-group index when groups are
		/// shown; e.g. index 12 with 5 per row gives 2. It is -1 when the item has no visible
		/// index.
		/// </summary>
		private int LogicalColumn
		{
			get
			{
				if ( this.item.VisibleIndex < 0 )
					return -1;

				bool showGroups = this.listView.ShowGroupsResolved;
				int itemsPerColumn = this.ItemsPerLogicalRow;
				int itemIndex = showGroups ? this.item.VisibleIndexInGroup : this.item.VisibleIndex;
				return itemIndex % itemsPerColumn;
			}
		}

		#endregion // LogicalColumn
		
		#region FirstItemInSameIconRow

		/// <summary>
		/// Returns the earliest enabled item in the same logical row, scanning from the row start
		/// toward the item. It returns the item itself in Details and single-column List, or when
		/// nothing earlier is enabled.
		/// </summary>
		public UltraListViewItem FirstItemInSameIconRow
		{
			get 
			{	
				if ( this.listView.View == UltraListViewStyle.Details || 
					 ( this.listView.View == UltraListViewStyle.List && ! this.listView.ViewSettingsList.MultiColumn ) )
					return this.item;

				ItemSettingsResolved settings = this.listView.ItemSettingsResolved;

				bool itemsPositionedFromLeftToRight = this.ItemsPositionedFromLeftToRight;
				bool showGroups = this.listView.ShowGroupsResolved;

				VisibleItemsCollection items = showGroups 
					? this.item.Group.VisibleItems
					: this.listView.VisibleItems;

				// Left to right, the scan starts at (itemIndex / perRow) * perRow; e.g. with 5 per
				// row, index 12 starts at 10. Top to bottom, it starts at itemIndex modulo the
				// per-column count, e.g. 2, and then advances one index at a time.
				int columnCount = itemsPositionedFromLeftToRight 
					? this.ItemsPerLogicalRow 
					: this.listView.VisibleItems.Count / this.ItemsPerLogicalRow;
				int itemIndex = showGroups ? this.item.VisibleIndexInGroup : this.item.VisibleIndex;
				int index = itemsPositionedFromLeftToRight 
					? itemIndex / columnCount
					: itemIndex % this.ItemsPerLogicalRow;
				
				for ( int i = Math.Max( itemsPositionedFromLeftToRight ? index * columnCount : index, 0 );
					  i < itemIndex;
					  i++)
				{
					UltraListViewItem temp = items[ i ];
					if ( settings.IsEnabled( temp ) )
						return temp;
				}

				return this.item;
			}
		}

		#endregion // FirstItemInSameIconRow

		#region LastItemInSameIconRow

		/// <summary>
		/// Returns the latest enabled item in the same logical row, scanning backward from a
		/// computed end toward the item. It returns the item itself when nothing later is enabled.
		/// </summary>
		public UltraListViewItem LastItemInSameIconRow
		{
			get 
			{
				if ( this.listView.View == UltraListViewStyle.Details || 
					( this.listView.View == UltraListViewStyle.List && ! this.listView.ViewSettingsList.MultiColumn ) )
					return this.item;

				ItemSettingsResolved settings = this.listView.ItemSettingsResolved;

				bool itemsPositionedFromLeftToRight = this.ItemsPositionedFromLeftToRight;
				bool showGroups = this.listView.ShowGroupsResolved;

				VisibleItemsCollection items = showGroups 
					? this.item.Group.VisibleItems
					: this.listView.VisibleItems;

				int columnCount = itemsPositionedFromLeftToRight 
					? this.ItemsPerLogicalRow 
					: items.Count / this.ItemsPerLogicalRow;
				int itemIndex = showGroups ? this.item.VisibleIndexInGroup : this.item.VisibleIndex;
				int index = itemsPositionedFromLeftToRight 
					? itemIndex % this.ItemsPerLogicalRow
					: itemIndex / this.ItemsPerLogicalRow;

				// Left to right, with 5 per row, index 12 (slot 2) gives end 12 + 3 - 1 = 14. Top
				// to bottom, columnCount is items.Count / perColumn; with 23 items and 5 per
				// column that is 4, and index 8 (column 1) gives 8 + 3 * 5 = 23. That exceeds 22,
				// so it drops back one column to 18, and the clamp then keeps it within range.
				int end = itemsPositionedFromLeftToRight
					? itemIndex + ( columnCount - index ) - 1
					: itemIndex + ( columnCount - index ) * this.ItemsPerLogicalRow;

				// Need to take it back down if it is too high
				if ( false == itemsPositionedFromLeftToRight && end > items.Count - 1 )					
					end -= this.ItemsPerLogicalRow;
					
				// make sure the end doesn't go past the last index
				end = Math.Min( end, items.Count - 1 );

				for ( int i = end; i > itemIndex; i-- )
				{
					UltraListViewItem temp = items[ i ];
					if ( settings.IsEnabled( temp ) )
						return temp;
				}

				return this.item;
			}
		}

		#endregion // LastItemInSameIconRow

		#endregion // Properties

		#region Methods

		#region GetNextOrPreviousEnabledItem

		/// <summary>
		/// Returns the item if it is enabled. Otherwise it walks the control-wide collection from
		/// its VisibleIndex, backward for Above or Left and forward for Right or Below, until an
		/// enabled item appears. The result is null for a null item, or once the walk passes index
		/// 0 or Count - 1.
		/// </summary>
		public UltraListViewItem GetNextOrPreviousEnabledItem( UltraListViewItem item, NavigationDirection direction )
		{
			if ( item == null )
				return null;

			ItemSettingsResolved settings = this.listView.ItemSettingsResolved;
			if ( settings.IsEnabled( item ) )
				return item;

			VisibleItemsCollection items = this.listView.VisibleItems;
			bool backwards = direction == NavigationDirection.Above 
				|| direction == NavigationDirection.Left;
			int end = backwards ? 0 : items.Count - 1;
			int step = backwards ? -1 : 1;
			int index = item.VisibleIndex;
			UltraListViewItem temp = null;

			do
			{
				index += step;
				// The bound is checked before indexing, so items is only read inside 0..Count-1.
				if ( ( backwards && index < end ) || ( ! backwards && index > end ) )
					return null;

				temp = items[ index ];
			} while ( ! settings.IsEnabled( temp ) );

			return temp;
		}

		#endregion // GetNextOrPreviousEnabledItem

		#region GetItemToRightOrLeft

		/// <summary>
		/// Left-to-right flow steps by 1. Top-to-bottom flow steps by a whole column; e.g. with 5
		/// per column, Right from index 12 tries 17, then 22. The starting item is never returned,
		/// and reaching either end of the collection gives null.
		/// </summary>
		private UltraListViewItem GetItemToRightOrLeft( NavigationDirection direction )
		{
			UltraListViewStyle view = this.listView.View;
			Size viewableRect = this.listView.Metrics.ItemViewableAreaSize;
			UltraListViewItem targetItem = null;

			// Handle cases where we are in the Details view, or the View is List 
			// with MultiColumn set to false. In that case there's no going left or right.
			if ( view == UltraListViewStyle.Details || 
				( view == UltraListViewStyle.List && ! this.listView.ViewSettingsList.MultiColumn ) )
				return null;

			// For icon-based views, determine the step taking into account the alignment and
			// horizontal or vertical flow of the layout.
			// 
			bool horizontal = this.ItemsPositionedFromLeftToRight;
			ItemSettingsResolved settings = this.listView.ItemSettingsResolved;

			VisibleItemsCollection items = this.listView.VisibleItems;
			int step = 0;

			int perLogicalRow = this.ItemsPerLogicalRow;
			int end = direction == NavigationDirection.Left
				? 0
				: items.Count;

			if ( horizontal )
			{
				step = direction == NavigationDirection.Left ? -1 : 1;
			}
			else
			{
				step = direction == NavigationDirection.Left 
					? perLogicalRow * -1 
					: perLogicalRow;
			}

			// Loop until an item is found or the beginning/end of the items collection
			// is reached (assuming that the logical order of the items, which is the same
			// as the indexes, correponds to how and where they're painted).
			// 
			int targetIndex = item.VisibleIndex + step;
			// The walk uses the control-wide VisibleIndex, so in grouped views it can cross into
			// another group; VerifyTargetItem then corrects the result for top-to-bottom flow.
			while ( targetIndex >= 0 && targetIndex < items.Count )
			{
				UltraListViewItem temp = items[ targetIndex ];
				if ( temp != item && settings.IsEnabled( temp ) )
				{
					targetItem = temp;
					break;
				}

				targetIndex += step;
			}

			// If the item is not visible, it must be positioned by index where it would be,
			// and we need to validate it can be navigated to.
			if ( ! horizontal )
				this.VerifyTargetItem( ref targetItem, direction );

			return targetItem;
		}

		#endregion // GetItemToRightOrLeft

		#region GetItemAboveOrBelow

		/// <summary>
		/// Steps by 1 in top-to-bottom flow, Details and single-column List, where the next index
		/// is the next cell down. Left-to-right iconic or multi-column layouts step by a whole row;
		/// e.g. with 5 per row, Above from index 12 tries 7, then 2, then stops.
		/// </summary>
		private UltraListViewItem GetItemAboveOrBelow( NavigationDirection direction )
		{
			UltraListViewStyle view = this.listView.View;
			Size viewableRect = this.listView.Metrics.ItemViewableAreaSize;
			UltraListViewItem targetItem = null;

			// For icon-based views, determine the step taking into account the alignment and
			// horizontal or vertical flow of the layout.
			// 
			bool horizontal = this.ItemsPositionedFromLeftToRight;
			ItemSettingsResolved settings = this.listView.ItemSettingsResolved;

			VisibleItemsCollection items = this.listView.VisibleItems;
			int step = 0;
			
			int perLogicalRow = this.ItemsPerLogicalRow;
			int end = direction == NavigationDirection.Left
				? 0
				: items.Count;

			if ( !horizontal || view == UltraListViewStyle.Details || 
				( view == UltraListViewStyle.List && ! this.listView.ViewSettingsList.MultiColumn ) )
			{
				step = direction == NavigationDirection.Above ? -1 : 1;
			}
			else
			{
				step = direction == NavigationDirection.Above 
					? perLogicalRow * -1 
					: perLogicalRow;
			}

			// Loop until an item is found or the beginning/end of the items collection
			// is reached (assuming that the logical order of the items, which is the same
			// as the indexes, correponds to how and where they're painted).
			// 
			int targetIndex = item.VisibleIndex + step;
			while ( targetIndex >= 0 && targetIndex < items.Count )
			{
				UltraListViewItem temp = items[ targetIndex ];
				if ( temp != item && settings.IsEnabled( temp ) )
				{
					targetItem = temp;
					break;
				}

				targetIndex += step;
			}

			// If the item is not visible, it must be positioned by index where it would be,
			// and we need to validate it can be navigated to.
			if ( horizontal )
				this.VerifyTargetItem( ref targetItem, direction );
            
			return targetItem;
		}

		#endregion // GetItemAboveOrBelow

		#region VerifyTargetItem

		/// <summary>
		/// Runs only when groups are shown and the flat search landed in a different group. It
		/// replaces the target with an enabled item from the nearest enabled neighbouring group
		/// whose in-group slot (index modulo items per row) matches this item's slot. Earlier
		/// groups are searched for Left and Above, later groups for Right and Below.
		/// </summary>
		private void VerifyTargetItem( ref UltraListViewItem targetItem, NavigationDirection direction )
		{
			if ( targetItem == null || ! this.listView.ShowGroupsResolved
                || this.item.Group == targetItem.Group )
				return;
			
			ItemSettingsResolved settings = this.listView.ItemSettingsResolved;
			UltraListViewGroup targetGroup = targetItem.Group;
			int itemsPerLogicalRow = this.ItemsPerLogicalRow;
			int perLogicalRowIndex = this.item.VisibleIndexInGroup % itemsPerLogicalRow;
			VisibleGroupsCollection groups = this.listView.VisibleGroups;
			int groupIndex = groups.IndexOf( this.item.Group );
			// Cleared first, so a search that finds no matching slot returns null instead of the
			// raw cross-group hit.
			targetItem = null;

			switch ( direction )
			{
				case NavigationDirection.Left:
				case NavigationDirection.Above:

					// Backwards
					for ( int i = groupIndex - 1; i >= 0; i-- )
					{
						UltraListViewGroup group = groups[ i ];
						if ( ! group.EnabledResolved )
							continue;

						VisibleItemsCollection items = group.VisibleItems;
						// Walks backward so the last row's matching slot, the one nearest
						// visually, wins; e.g. for slot 2 with 5 per row in a 15-item group, 12 is
						// found before 7 and 2.
						for ( int j = items.Count - 1; j >= 0; j-- )
						{
							UltraListViewItem item = items[ j ];
							if ( (item.VisibleIndexInGroup % itemsPerLogicalRow) == perLogicalRowIndex
								&& settings.IsEnabled( item ) )
							{
								targetItem = item;
								return;
							}
						}
					}
					break;

				case NavigationDirection.Right:
				case NavigationDirection.Below:

					// Forwards
					for ( int i = groupIndex + 1; i < groups.Count; i++ )
					{
						UltraListViewGroup group = groups[ i ];
						if ( ! group.EnabledResolved )
							continue;

						VisibleItemsCollection items = group.VisibleItems;
						int count = items.Count;
						// Walks forward, so the matching slot in the group's first row is taken.
						for ( int j = 0; j < count; j++ )
						{
							UltraListViewItem item = items[ j ];
							if ( (item.VisibleIndexInGroup % itemsPerLogicalRow) == perLogicalRowIndex
								&& settings.IsEnabled( item ) )
							{
								targetItem = item;
								return;
							}
						}
					}
					break;
			}
		}

		#endregion // VerifyTargetItem

		#region GetItemOnNextOrPreviousPage

		/// <summary>
		/// Only Above pages backward; every other direction pages forward. Without groups it moves
		/// LogicalRowsPerPage * perRow items; e.g. 12 rows of 5 from index 30 lands on 90. The
		/// index is then clamped, and GetNextOrPreviousEnabledItem skips disabled items in the
		/// paging direction.
		/// </summary>
		public UltraListViewItem GetItemOnNextOrPreviousPage( NavigationDirection direction )
		{
			ItemSettingsResolved settings = this.listView.ItemSettingsResolved;

			bool showGroups = this.listView.ShowGroupsResolved;
			int perLogicalRow = this.ItemsPerLogicalRow;
			int offset = this.LogicalRowsPerPage * perLogicalRow;
			int step = direction == NavigationDirection.Above
				? -1 : 1;

			VisibleItemsCollection items = this.listView.VisibleItems;
			int index = 0;

			// Unlike GetItemToRightOrLeft and GetItemAboveOrBelow, we want the first available
			// item in the page.
			// 
			if ( showGroups )
			{
				// For grouped items, the calculation is different since there are potential margins.
				Point pageEdge = this.Location;
				// With groups, the point one viewable height away is clamped into the container
				// and hit-tested.
				Size viewableArea = this.listView.Metrics.ItemViewableAreaSize;
				Size containerSize = this.listView.Metrics.ItemContainerSize;
				pageEdge.Y += direction == NavigationDirection.Below
					? viewableArea.Height
					: viewableArea.Height * -1;

				pageEdge.Y = Math.Max( pageEdge.Y, 0 );
				pageEdge.X = Math.Max( pageEdge.X, 0 );
				pageEdge.Y = Math.Min( pageEdge.Y, containerSize.Height );
				pageEdge.X = Math.Min( pageEdge.X, containerSize.Width );

				UltraListViewItem result = this.ItemFromPoint( pageEdge );

				// If the hit test finds nothing, paging jumps to the first or last item.
				index = result != null 
					? result.VisibleIndex
					: direction == NavigationDirection.Above
						? 0
						: items.Count - 1;
			}
			else
			{
				index = this.item.VisibleIndex + offset * step;
			}

			index = Math.Max( index, 0 );
			index = Math.Min( index, items.Count - 1 );
			UltraListViewItem temp = items[ index ];

			return this.GetNextOrPreviousEnabledItem( temp, direction );
		}

		#endregion // GetItemOnNextOrPreviousPage

		#region GetLogicalItemRowCount

		/// <summary>
		/// Returns the number of logical rows contained in the specified group or, 
		/// if null, for all items in the view.
		/// </summary>
		/// <param name="group">Group only items to be measured.</param>
		/// <returns></returns>
		public int GetLogicalItemRowCount( UltraListViewGroup group )
		{
			VisibleItemsCollection items = group == null
				? this.listView.VisibleItems
				: group.VisibleItems;

			int count = items.Count;
			bool iconic = this.listView.IsViewIconic;
			int itemsPerRow = this.ItemsPerLogicalRow;

			// Ceiling division; e.g. 23 items at 5 per row gives 5 rows, and an empty collection
			// gives 0.
			return (int)Math.Ceiling( ((double)count) / ((double)itemsPerRow) );
		}

		#endregion // GetLogicalItemRowCount

		#region GroupFromPoint

		/// <summary>
		/// Adds visible group heights in order and returns the first group whose bottom lies below
		/// point.Y, with top set to that group's top. E.g. heights 100 and 150 with Y 180 give the
		/// second group and top 100. The result is null, with top 0, when groups are hidden or Y is
		/// at or past the total height.
		/// </summary>
		public UltraListViewGroup GroupFromPoint( Point point, out int top )
		{
			// Initialize out param.
			top = 0;
			if ( ! this.listView.ShowGroupsResolved )
				return null;

			VisibleGroupsCollection groups = this.listView.VisibleGroups;

			// Get the properties.
			int count = groups.Count;
			int previousTop = 0;

			for ( int i = 0; i < count; i++ )
			{
				UltraListViewGroup group = groups[ i ];
				int height = this.listView.GroupMetrics.GetGroupHeight( group );
				previousTop += height;
				if ( previousTop > point.Y )
				{
					top = ( previousTop - height );
					return group;
				}
			}

			return null;
		}

		#endregion // GroupFromPoint

		#region ItemFromPoint

		/// <summary>
		/// Hit-tests inside the group found at the point, after converting the point to
		/// group-relative Y. Only items in the same row slot as this navigator's item are tested,
		/// with bounds built from index and ItemSize. The first row's bounds grow by the header
		/// height; later rows are shifted down by it. The result is null when groups are hidden or
		/// nothing is hit.
		/// </summary>
		public UltraListViewItem ItemFromPoint( Point point )
		{
			bool showGroups = this.listView.ShowGroupsResolved;
			int groupTop = 0;
			UltraListViewGroup group = this.GroupFromPoint( point, out groupTop );
			if ( null == group )
				return null;

			ItemSettingsResolved settings = this.listView.ItemSettingsResolved;

			Point itemPoint = point;
			itemPoint.Y -= groupTop;
			Size itemSize = settings.ItemSize;
			int itemsPerLogicalRow = this.ItemsPerLogicalRow;

			UltraListViewItem hitItem = null;
			VisibleItemsCollection items = group.VisibleItems;
			int count = items.Count;
			Rectangle itemBounds = Rectangle.Empty;

			// First item potentially in page.
			int i = this.item.VisibleIndexInGroup % itemsPerLogicalRow;
			while ( i < count )
			{
				UltraListViewItem item = items[ i ];
				int index = item.VisibleIndexInGroup;
				int row = index / itemsPerLogicalRow;
				int column = index % itemsPerLogicalRow;
				Point itemLocation = new Point( column * itemSize.Width, row * itemSize.Height );
				itemBounds = new Rectangle( itemLocation, itemSize );

				int groupHeaderHeight = this.listView.GroupMetrics.GetGroupHeaderHeight( item.Group );
				if ( i < itemsPerLogicalRow )
					itemBounds.Height += groupHeaderHeight;
				else
					itemBounds.Y += groupHeaderHeight;

				if ( itemBounds.Contains( itemPoint ) )
				{
					hitItem = item;
					break;
				}

				// jump down a logical row's worth of items.
				i += itemsPerLogicalRow;
			}

			return hitItem;
		} 

		#endregion // ItemFromPoint

		#endregion // Methods
	}
}
