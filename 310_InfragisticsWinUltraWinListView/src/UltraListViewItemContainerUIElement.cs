using System;
using System.Collections;

using System.Drawing;
using System.Drawing.Design;
using Infragistics.Shared;

namespace Infragistics.Win.UltraWinListView
{
	/// <summary>
	/// Represents the <see cref="UIElement"/> for items within the <see cref="UltraListView"/>.
	/// </summary>
	public class UltraListViewItemContainerUIElement : UIElement
	{
		#region Private Members

		private UltraListView listView;

		// Stores indices of first and last visible items in this container, used for
		// quick isolation of init and dirty item element operations in large lists.
		private int firstItemVisibleIndex = -1;
		private int lastItemVisibleIndex = -1;

		#endregion // Private Members

		#region Constructor

		/// <summary>
		/// Creates a new instance of the <see cref="UltraListViewItemContainerUIElement"/> element.
		/// </summary>
		/// <param name="parent"></param>
		public UltraListViewItemContainerUIElement( UIElement parent )
			: base( parent )
		{
		}

		#endregion //Constructor

		#region Properties

		#region Group

		// Get the containing group UIElement, if any.
		private UltraListViewGroupUIElement GroupElement
		{
			get
			{
				return this.GetAncestor( typeof( UltraListViewGroupUIElement ) ) as UltraListViewGroupUIElement;
			}
		}

		#endregion // Group

		#region HasGroup

		private bool HasGroup
		{
			get
			{
				return this.Group != null;
			}
		}

		#endregion // HasGroup

		#region Group

		/// <summary>
		/// Returns the group containing this element, or null if there is none.
		/// </summary>
		public UltraListViewGroup Group
		{
			get
			{
				UltraListViewGroupUIElement element = this.GetAncestor( typeof( UltraListViewGroupUIElement ) ) as UltraListViewGroupUIElement;
				if ( element == null )
					return null;

				return element.Group;
			}
		}

		#endregion // Group

		#region ListView

		/// <summary>
		/// The underlying control associated with this element.
		/// </summary>
		public UltraListView ListView
		{
			get
			{
				if ( this.listView == null )
					this.listView = this.Control as UltraListView;
				return this.listView;
			}
		}

		#endregion // ListView

		#region ClipChildren

		/// <summary>
		/// Gets whether child elements should be clipped to the
		/// bounds of this element. This is an override of the 
		/// base UIElement's ClipChildren property.
		/// </summary>
		protected override bool ClipChildren
		{
			get
			{
				return true;
			}
		}

		#endregion // ClipChildren

		#region SelectableItem

		/// <summary>
		/// Returns the ISelectableItem that should be showing the selection
		/// rect.  This is used because the lasso selection is drawn on a per-
		/// control basis.
		/// </summary>
		public override ISelectableItem SelectableItem
		{
			get
			{
				UltraListView listView = this.ListView;
				if ( listView == null || listView.LassoSelectEnabled == false )
					return null;

				return listView.LassoSelectionManager;
			}
		}
		#endregion //SelectableItem

		#endregion // Properties

		#region Methods

		#region InitAppearance

		/// <summary>
		/// Initializes the appearance for the container. This is an override of the base
		/// UIElement's InitAppearance method.
		/// </summary>
		/// <param name="appearance">The AppearanceData structure to set the properties on.</param>
		/// <param name="requestedProps">The properties needed for this element.</param>
		protected override void InitAppearance( ref AppearanceData appearance, ref Infragistics.Win.AppearancePropFlags requestedProps )
		{
		}

		#endregion // InitAppearance

		#region PositionChildElements

		/// <summary>
		/// Initializes the rect owned by each child element and sizes the elements
		/// as needed. This is an override of the base UIElement's PositionChildElements
		/// method.
		/// </summary>
		protected override void PositionChildElements()
		{
			// The old children are detached first so that the layout passes can pull reusable item
			// elements out of them with ExtractExistingElement instead of creating new ones;
			// ChildElements then starts empty and is refilled.
			UIElementsCollection oldElements = this.ChildElements;
			this.childElementsCollection = null;

			UltraListViewStyle view = this.ListView.View;
			switch ( view )
			{
				case UltraListViewStyle.Icons:
				case UltraListViewStyle.Tiles:
				case UltraListViewStyle.Thumbnails:
					this.PositionChildElementsIconic( oldElements );
					break;
				case UltraListViewStyle.Details:
				case UltraListViewStyle.List:
				default:
					this.PositionChildElementsList( oldElements );
					break;
			}

			// Done after positioning so when the List View is in the middle of transition
			// to a different view style, we do not try and position the items using old
			// metric information about the old view style.
			UltraListView control = this.ListView;
			if ( control != null )
			{
				bool showGroups = control.ShowGroupsResolved;

				UltraListViewItemUIElement first 
					= this.childElementsCollection != null && this.childElementsCollection.Count > 0
					? this.childElementsCollection[0] as UltraListViewItemUIElement
					: null;

				UltraListViewItemUIElement last 
					= this.childElementsCollection != null && this.childElementsCollection.Count > 0
					? this.childElementsCollection[this.childElementsCollection.Count - 1] as UltraListViewItemUIElement
					: null;

				// The range is stored in whichever index space DirtyAssociatedItemElements
				// compares against: index within the group when groups are shown, otherwise the
				// index in the whole list. -1 means nothing was laid out.
				this.firstItemVisibleIndex 
					= first != null
					? ( showGroups ? first.Item.VisibleIndexInGroup : first.Item.VisibleIndex )
					: -1;

				this.lastItemVisibleIndex 
					= last != null
					? ( showGroups ? last.Item.VisibleIndexInGroup : last.Item.VisibleIndex )
					: -1;
			}
			else
			{
				this.firstItemVisibleIndex = -1;
				this.lastItemVisibleIndex = -1;
			}

			// UltraListViewItemUIElement uses List View's selection rect element which can be
			// scrolling in or out of view. So this code needs to be at the container element
			// level so that in case the item elements get re-used from the recycled pool,
			// the positioning is done correctly.
			// 
			if ( null != control && control.HasLassoSelectionRect )
			{
				// The lasso rectangle is added after the item elements so it comes last among the
				// children.
				LassoSelectionManager lassoManager = control.GetLassoSelectionManager( this );
				if ( null != lassoManager )
					this.ChildElements.Add( lassoManager.GetSelectionRectElement( this ) );
			}
		}

		#endregion // PositionChildElements

		#region PositionChildElementsIconic

		private void PositionChildElementsIconic( UIElementsCollection oldElements )
		{
			UltraListView listView = this.ListView;
			UltraListViewGroup group = this.Group;
			Rectangle rectInsideBorders = this.RectInsideBorders;

			VisibleItemsCollection items = group != null ? group.VisibleItems : listView.VisibleItems;
			int count = items.Count;
			ItemSettingsResolved settings = listView.ItemSettingsResolved;
			Size itemSize = settings.GetItemSizeIconic( false );
			Size spacing = settings.Spacing;
			Size itemSizeWithoutSpacing = itemSize - spacing;

			Size containerSize = group != null
				? listView.GroupMetrics.GetGroupSizeIconic( group, false )
				: listView.Metrics.GetContainerSizeIconic( items );

			ItemAlignment alignment = settings.Alignment;

			// Infinite loop guard
			if ( itemSizeWithoutSpacing.Width == 0 || itemSizeWithoutSpacing.Height == 0 )
				return;

			Point rectOrigin = new Point( rectInsideBorders.Left, rectInsideBorders.Top );
			int index = 0;
			// Without a group the container spans the whole scrollable list, so layout starts at
			// the first item under the scroll position. Inside a group every item from index 0 is
			// placed.
			if ( group == null )
			{
				Point scrollPosition = listView.ScrollManager.ScrollPosition;
				// Left-to-right rows stack vertically, so the vertical scroll offset picks the
				// first item. Top-to-bottom columns stack horizontally, so the horizontal offset
				// picks it.
				int scroll = alignment == ItemAlignment.LeftToRight ? scrollPosition.Y : scrollPosition.X;
				int offSet = 0;
				UltraListViewItem firstItem = listView.Metrics.GetFirstVisibleGroupOrItem( scroll, out offSet ) as UltraListViewItem;
				if ( firstItem != null )
				{
					rectOrigin.X += ( alignment == ItemAlignment.TopToBottom ? offSet : 0 );
					rectOrigin.Y += ( alignment == ItemAlignment.TopToBottom ? 0 : offSet );
					index = firstItem.VisibleIndex;
				}
				else
					return;
			}

			Rectangle rect = new Rectangle( rectOrigin, itemSize );
			for ( int i = index; i < count; i++ )
			{
				UltraListViewItem item = items[i];
				UltraListViewItemUIElement itemUI = UltraListViewItemContainerUIElement.ExtractExistingElement( oldElements, typeof( UltraListViewItemUIElement ), true ) as UltraListViewItemUIElement;
				if ( itemUI == null )
					itemUI = new UltraListViewItemUIElement( this, item );
				else
					itemUI.Initialize( item );

				Rectangle resRect = rect;
				// Each slot is itemSize wide and the element is centred in it with half the
				// spacing on each side; for example a 100x80 slot with 10x6 spacing gives a 90x74
				// element at (+5, +3).
				resRect.X += spacing.Width / 2;
				resRect.Y += spacing.Height / 2;
				resRect.Size = itemSizeWithoutSpacing;
				itemUI.Rect = resRect;
				this.ChildElements.Add( itemUI );
				if ( alignment == ItemAlignment.LeftToRight )
				{
					// List is laid out left to right.
					if (rect.Right + itemSize.Width > rectInsideBorders.Right )
					{
						rect.Y += itemSize.Height;
						rect.X = rectOrigin.X;
					}
					else
						rect.X += itemSize.Width;

					// If next item's starting y position is past the viewable portion, then stop.
					if (rect.Y > rectInsideBorders.Bottom)
						break;
				}
				else
				{
					// List is laid out top to bottom.
					if (rect.Bottom + itemSize.Height > rectInsideBorders.Bottom)
					{
						rect.Y = rectOrigin.Y;
						rect.X += itemSize.Width;
					}
					else
						rect.Y += itemSize.Height;

					// If next item's starting x position is past the viewable portion, then stop.
					if (rect.X > rectInsideBorders.Right)
						break;
				}
			}
		}

		#endregion // PositionChildElementsIconic

		#region PositionChildElementsList

		private void PositionChildElementsList( UIElementsCollection oldElements )
		{
			UltraListView listView = this.ListView;
			UltraListViewGroup group = this.Group;
			Rectangle rectInsideBorders = this.RectInsideBorders;
			Rectangle visibleRect
				= ((UIElement)this.ControlElement).RectInsideBorders;
			ItemSettingsResolved settings = listView.ItemSettingsResolved;
			bool detailsView = listView.View == UltraListViewStyle.Details;
			bool isMultiColumn = settings.IsMultiColumnList;
			bool fullRowSelect = settings.FullRowSelect;
			UltraListViewElement controlElement = listView.Metrics;
			ItemMetrics metrics = listView.ItemMetrics;

			VisibleItemsCollection items = group != null ? group.VisibleItems : listView.VisibleItems;
			int count = items.Count;
			Size containerSize = listView.Metrics.GetContainerSizeList( items );
			Point rectOrigin = new Point( rectInsideBorders.Left, rectInsideBorders.Top );
			Size size = new Size( containerSize.Width, metrics.ItemHeightList );
			if ( settings.FullRowSelect )
				size.Width = Math.Max( size.Width, rectInsideBorders.Width );
			Point scrollPosition = listView.ScrollManager.ScrollPosition;
			int index = 0;
			if ( group == null )
			{
				int offSet = 0;
				int scroll = isMultiColumn ? scrollPosition.X : scrollPosition.Y;
				UltraListViewItem firstItem
					 = listView.Metrics.GetFirstVisibleGroupOrItem( scroll, out offSet )
					 as UltraListViewItem;
				if ( firstItem != null )
				{
					index = firstItem.VisibleIndex;
					// A multi-column list scrolls horizontally, and here the origin is not shifted
					// by the scroll offset. Details shifts left by the horizontal scroll, and both
					// details and a single-column list shift vertically by the partial-row offset.
					if ( detailsView || ! isMultiColumn )
					{
						if ( detailsView )
							rectOrigin.X -= scrollPosition.X;
						rectOrigin.Y += offSet;
					}
				}
				else
					return;
			}
			else
			{
				// Adjust the index so that we don't start with items scrolled out of view above.
				int spaceFromTop = visibleRect.Top - rectInsideBorders.Top;
				if ( spaceFromTop > 0 )
				{
					// Whole rows hidden above the visible area are skipped. For example 50 hidden
					// pixels with 18-pixel rows skip 2 items and move the origin down 36 pixels.
					int itemRowsInVerticalSpan = spaceFromTop / size.Height;
					index += itemRowsInVerticalSpan;

					// Make sure we're within bounds.
					index = Math.Min( index, count );
					index = Math.Max( index, 0 );

					rectOrigin.Y += itemRowsInVerticalSpan * size.Height;
				}
			}				
			
			Rectangle rect = new Rectangle( rectOrigin, containerSize );
			if ( ! isMultiColumn )
			{
				Size itemSize = size;
				// With full-row select the element keeps the full row width but takes the height
				// from GetItemHeightList(false), while the row advance below still uses
				// size.Height.
				if ( fullRowSelect )
					itemSize.Height = metrics.GetItemHeightList( false );

				for ( int i = index; i < count; i++ )
				{
					UltraListViewItem item = items[i];
					UltraListViewItemUIElement itemUI = UltraListViewItemContainerUIElement.ExtractExistingElement( oldElements, typeof( UltraListViewItemUIElement ), true ) as UltraListViewItemUIElement;
					if ( itemUI == null )
						itemUI = new UltraListViewItemUIElement( this, item );
					else
						itemUI.Initialize( item );
					
					Rectangle resRect = rect;
					resRect.Size = size;
					resRect.Height = itemSize.Height;
					itemUI.Rect = resRect;
					this.ChildElements.Add( itemUI );

					rect.Y += size.Height;
					if (rect.Y > visibleRect.Bottom)
						break;
				}
			}
			else
			{
				int maxColumnWidth = settings.ColumnWidthList;
				size = new Size( maxColumnWidth, size.Height );
				for ( int i = index; i < count; i++ )
				{
					UltraListViewItem item = items[i];
					UltraListViewItemUIElement itemUI = UltraListViewItemContainerUIElement.ExtractExistingElement( oldElements, typeof( UltraListViewItemUIElement ), true ) as UltraListViewItemUIElement;
					if ( itemUI == null )
						itemUI = new UltraListViewItemUIElement( this, item );
					else
						itemUI.Initialize( item );

					Rectangle resRect = rect;
					resRect.Size = size;
					itemUI.Rect = resRect;
					this.ChildElements.Add( itemUI );

					rect.Y += size.Height;
					// List is laid out vertically and wrapped at bottom to the right.
					if ( rect.Y + size.Height > rectInsideBorders.Bottom )
					{
						rect.Y = rectOrigin.Y;
						rect.X += maxColumnWidth;
					}

					// If next item's starting x position is past the viewable portion, 
					// then stop.
					if ( rect.X > rectInsideBorders.Right )
						break; 
				}
			}
		}
		#endregion // PositionChildElementsList

		#region DrawBackColor

		/// <summary>
		/// Draws the back color. This is an override of the base UIElement's DrawBackColor method.
		/// </summary>
		/// <param name="drawParams">An UIElementDrawParams struct that provides relevant information for drawing operations.</param>
		protected override void DrawBackColor( ref UIElementDrawParams drawParams )
		{
			// We don't want to draw back color over the backcolor that may be behind
			// so nothing...
		}
		#endregion // DrawBackColor

		#region DrawImageBackground

		/// <summary>
		/// Draws the image background. This is an override of the base UIElement's DrawImageBackground method.
		/// </summary>
		/// <param name="drawParams">An UIElementDrawParams struct that provides relevant information for drawing operations.</param>
		protected override void DrawImageBackground( ref UIElementDrawParams drawParams )
		{
			// We don't want to draw back color over the backcolor that may be behind
			// so nothing...
		}
		#endregion // DrawImageBackground

		#region DirtyAssociatedItemElements

		internal bool DirtyAssociatedItemElements( UltraListViewItem[] items, bool invalidate )
		{
			if ( items == null || items.Length == 0 )
				return false;

			UltraListView listView = this.ListView;

			if ( listView == null )
				return false;

			// Do not do anything if the container is not positioned yet.
			// 
			if ( this.firstItemVisibleIndex == -1 || this.lastItemVisibleIndex == -1 )
				return false;
			
			bool showGroups = listView.ShowGroupsResolved;
			UltraListViewGroup group = showGroups ? this.Group : null;

			UIElementsCollection elems = this.ChildElements;
			int elemCount = elems.Count;

			bool dirty = false;

			// Since the items we are going to dirty may outnumber the actual child 
			// element count we make the list only as big as the items.
			ArrayList itemsToDirty = new ArrayList( items.Length );
			for ( int i = 0; i < items.Length; i++ )
			{
				UltraListViewItem item = items[i];

				if ( item == null )
					continue;

				// In a grouped view an item and a containing ItemContainer can
				// never be associated if they're from different groups.
				// 
				if ( showGroups && item.Group != group )
					continue;

				// Determine whether the item is visible in the container.
				// 
				int itemIndex = showGroups ? item.VisibleIndexInGroup : item.VisibleIndex;

				if ( itemIndex < this.firstItemVisibleIndex || itemIndex > this.lastItemVisibleIndex )
					continue;

				itemsToDirty.Add( item );
			}

			if ( itemsToDirty.Count == 0 )
				return false;

			// Sort the items by index so that the first item is the first in the list.
			// 
			VisibleItemsCollection.SortByVisibleIndexComparer comparer
				= new VisibleItemsCollection.SortByVisibleIndexComparer( showGroups );
			itemsToDirty.Sort( comparer );

			UltraListViewItem firstItemToDirty = itemsToDirty[0] as UltraListViewItem;
			
			// Start with the element of the first item and go through the end of the list.
			//
			for ( int i = Math.Max( ( showGroups ? firstItemToDirty.VisibleIndexInGroup : firstItemToDirty.VisibleIndex ) - this.firstItemVisibleIndex, 0 ); i < elemCount; i++ )
			{
				UltraListViewItemUIElement itemElement = elems[i] as UltraListViewItemUIElement;
				UltraListViewItem associatedItem = itemElement != null ? itemElement.Item : null;

				if ( associatedItem == null )
					continue;

				for ( int j = 0; j < itemsToDirty.Count; j++ )
				{
					UltraListViewItem item = itemsToDirty[j] as UltraListViewItem;
					if ( ! showGroups || ( item != null && item.Group == group ) )
					{
						if ( associatedItem == itemsToDirty[j] )
						{
							dirty = true;

							// Since child elements are not added until they are 
							// about to be drawn, those that are in the control
							// should always have children already created.
							//
							itemElement.DirtyChildElements( invalidate );

							// We already found the element for the item so remove it from the list.
							itemsToDirty.Remove( item );
							break;
						}
					}
				}
				
				// Bail if all the items have been found
				if ( itemsToDirty.Count == 0 )
					break;
			}

			return dirty;
		}
		#endregion // DirtyAssociatedItemElements
		
		#endregion //Methods
	}
}
