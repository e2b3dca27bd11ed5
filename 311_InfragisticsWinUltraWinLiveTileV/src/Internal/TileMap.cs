using System;
using System.Collections.Generic;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using Infragistics.Win.UltraWinLiveTileView;
namespace Infragistics.Win.UltraWinLiveTileView.Internal
{
	/// <summary>
	/// A class for mapping tile and group bounds for an UltraLiveTileView.
	/// </summary>
	internal class TileMap
	{
		private UltraLiveTileView control;
		private Dictionary<TileGroup, Rectangle> groupBounds;
		private Dictionary<TileBase, Rectangle> tileBounds;
		private List<Tuple<int, Rectangle>> groupSpaces;
		private int groupsCollectionVersion = int.MinValue;
		private int controlSizeVersion = int.MinValue;
		private int controlMetricsVersion = int.MinValue;
		private Size extent = Size.Empty;
		private Point gridExtent = Point.Empty;
		
		internal TileMap(UltraLiveTileView control) 
		{ 
			this.control = control;
		}
		/// <summary>
		/// Gets bounds of given group in client coordinates.
		/// </summary>
		/// <param name="group">The group from which to get bounds.</param>
		/// <returns>Bounds of the group.</returns>
		internal Rectangle this[TileGroup group]
		{
			get
			{
				this.VerifyContents();
				return groupBounds[group];
			}
		}
		/// <summary>
		/// Gets bounds of given tile in client coordinates.
		/// </summary>
		/// <param name="tile">The tile from which to get the bounds.</param>
		/// <returns>Bounds of the tile.</returns>
		internal Rectangle this[TileBase tile]
		{
			get
			{
				this.VerifyContents();
				return tileBounds[tile];
			}
		}
		/// <summary>
		/// Gets the client space required to show the tiles at their expanded sizes.
		/// </summary>
		internal Size Extent 
		{
			get 
			{
				this.VerifyContents();
				return extent;
			}
		}
		private Metrics Metrics { get { return control.InternalMetrics; } }
		/// <summary>
		/// Gets whether the specified client point is within a group space.
		/// </summary>
		/// <param name="point">The location to test.</param>
		/// <returns><c>true</c> if the point is within a group space; otherwise <c>false</c>.</returns>
		internal bool GroupSpaceFromPoint(Point point)
		{
			int index;
			Rectangle bounds;
			return GroupSpaceFromPoint(point, out index, out bounds);
		}
		/// <summary>
		/// Gets whether the specified client point is within a group space.
		/// </summary>
		/// <param name="point">The location to test.</param>
		/// <param name="index">The index of the group space into the map's list of group spaces.</param>
		/// <param name="bounds">Gets the bounds of the group space.</param>
		/// <returns><c>true</c> if the point is within a group space; otherwise <c>false</c>.</returns>
		internal bool GroupSpaceFromPoint(Point point, out int index, out Rectangle bounds)
		{
			this.VerifyContents();
			index = -1;
			bounds = Rectangle.Empty;
			if (this.groupSpaces == null || this.groupSpaces.Count == 0)
			{
				return false;
			}
			// Group spaces are stored in content coordinates. They are shifted by the horizontal
			// scroll to compare them with the client point.
			int currentScroll = control.ScrollManager.ScrollPos.X;
			foreach (Tuple<int, Rectangle> entry in this.groupSpaces)
			{
				Rectangle rect = entry.Item2;
				rect.Offset(currentScroll * -1, 0);
				if (rect.Contains(point))
				{
					index = entry.Item1;
					bounds = rect;
					return true;
				}
				// Spaces are added left to right, so once a space starts past the point, no later
				// one can contain it.
				if (rect.X > point.X)
				{
					break;
				}
			}
			return false;
		}
		/// <summary>
		/// Gets the TileGroup whose bounding rectangle contains the specified client point.
		/// </summary>
		/// <param name="clientPos">A point in client coordinates.</param>
		/// <returns>Returns a <see cref="TileGroup"/> or <c>null</c>.</returns>
		internal TileGroup GroupFromPoint(Point clientPos)
		{
			return this.GroupFromPoint(clientPos, GroupFromPointFlags.None);
		}
		/// <summary>
		/// Gets the TileGroup whose bounding rectangle contains the specified client point.
		/// </summary>
		/// <param name="clientPos">A point in client coordinates.</param>
		/// <param name="flags">Flags that affect the behavior of the method.</param>
		/// <returns>Returns a <see cref="TileGroup"/>or <c>null</c>.</returns>
		internal TileGroup GroupFromPoint(Point clientPos, GroupFromPointFlags flags)
		{
			Point unused;
			return this.GroupFromPoint(clientPos, flags, out unused);
		}
		/// <summary>
		/// Gets the TileGroup whose bounding rectangle contains the specified client point.
		/// </summary>
		/// <param name="clientPos">A point in client coordinates.</param>
		/// <param name="flags">Flags that affect the behavior of the method.</param>
		/// <param name="offset">Returns the coordinates of the point relative to the group.</param>
		/// <returns>Returns a <see cref="TileGroup"/> or <c>null</c>.</returns>
		internal TileGroup GroupFromPoint(Point clientPos, GroupFromPointFlags flags, out Point offset)
		{
			offset = Point.Empty;
			this.VerifyContents();
			int currentScroll = control.ScrollManager.ScrollPos.X;
			// Bounds are stored unscrolled, so the client X is moved into content coordinates.
			int scrollOffset = clientPos.X + currentScroll;
			Point scrollCorrectedPos = new Point(scrollOffset, clientPos.Y);
			bool fillArea = (flags & GroupFromPointFlags.ExtendVertically) == GroupFromPointFlags.ExtendVertically;
			bool excludeSpaces = (flags & GroupFromPointFlags.ExcludeSpace) == GroupFromPointFlags.ExcludeSpace;
			Rectangle groupArea = control.InternalMetrics.GroupArea;
			foreach (KeyValuePair<TileGroup, Rectangle> entry in this.groupBounds)
			{
				Rectangle groupBounds = entry.Value;
				if (fillArea)
				{
					// ExtendVertically stretches a group down to the bottom of the group area so
					// that points below its tiles still hit it. A group taller than the area is
					// not shrunk.
					int extra = Math.Max(groupArea.Bottom - groupBounds.Bottom, 0);
					groupBounds.Height += extra;
				}
				if (groupBounds.Contains(scrollCorrectedPos))
				{
					// GroupSpaceFromPoint applies the scroll itself, so the space test is made
					// against the client point.
					if (excludeSpaces && GroupSpaceFromPoint(clientPos))
					{
						return null;
					}
					offset = new Point(scrollCorrectedPos.X - groupBounds.X, scrollCorrectedPos.Y - groupBounds.Y);
					return entry.Key;
				}
			}
			return null;
		}
		/// <summary>
		/// Gets the TileBase whose bounding rectangle contain the specified client point.
		/// </summary>
		/// <param name="clientPos">A point in client coordinates.</param>
		/// <returns>Returns a <see cref="TileBase"/> or <c>null</c>.</returns>
		internal TileBase TileFromPoint(Point clientPos)
		{
			Point unused;
			return this.TileFromPoint(clientPos, out unused);
		}
		/// <summary>
		/// Gets the TileBase whose bounding rectangle contain the specified client point.
		/// </summary>
		/// <param name="clientPos">A point in client coordinates.</param>
		/// <param name="offset">Returns the coordinates of the point relative to the tile.</param>
		/// <returns>Returns a <see cref="TileBase"/> or <c>null</c>.</returns>
		internal TileBase TileFromPoint(Point clientPos, out Point offset)
		{
			offset = Point.Empty;
			TileGroup group = this.GroupFromPoint(clientPos);
			if (group == null)
			{
				return null;
			}
			int currentScroll = control.ScrollManager.ScrollPos.X;
			int scrollOffset = clientPos.X + currentScroll;
			Point scrollCorrectedPos = new Point(scrollOffset, clientPos.Y);
			foreach (TileBase tile in group.Tiles)
			{
				// The indexer rechecks versions and may rebuild the map. Tile bounds are in
				// content coordinates, hence the scroll-corrected point.
				Rectangle tileBounds = this[tile];
				if (tileBounds.Contains(scrollCorrectedPos))
				{
					offset = new Point(scrollCorrectedPos.X - tileBounds.X, scrollCorrectedPos.Y - tileBounds.Y);
					return tile;
				}
			}
			return null;
		}
		/// <summary>
		/// Verifies that the contents of the map are up-to-date with all current user choices.
		/// </summary>
		internal void VerifyContents(bool forceDirty = false)
		{
			if (forceDirty)
			{
				this.Rebuild();
				return;
			}
			Metrics metrics = this.Metrics;
			// Each VersionEquals call compares against the stored version and may update it
			// through ref. All three are evaluated before the test, so every stored version is
			// refreshed even when an earlier one already showed a change.
			bool groupsCollectionDirty = !control.Groups.VersionEquals(ref this.groupsCollectionVersion);
			bool controlSizeDirty = !metrics.ControlSizeVersionEquals(ref this.controlSizeVersion);
			bool controlMetricsDirty = !metrics.ControlMetricsVersionEquals(ref this.controlMetricsVersion);
			if (groupsCollectionDirty || controlSizeDirty || controlMetricsDirty)
			{
				this.Rebuild();
			}
		}
		private static Rectangle CalculateTileBounds(Point tileAreaLocation, int tileSizeSmall, int tileSpacing, Size actualTileSize, int hOffset, int row, int spanUsedH)
		{
			int x = hOffset;
			x += SpanUsedToPixels(spanUsedH, tileSizeSmall, tileSpacing);
			int standardSize = tileSizeSmall + tileSpacing;
			int y = tileAreaLocation.Y + row * standardSize;
			return new Rectangle(new Point(x, y), actualTileSize);
		}

		private static Point CalculateGridPosition(Rectangle bounds, Point groupLocation, int sizeWithSpacing, int columnsBeforeThisGroup, int row)
		{
			// For example, bounds.X - group X = 250 with a cell of 120 gives column 2 within the
			// group. Adding 5 earlier columns gives grid X 7.
			return new Point((bounds.X - groupLocation.X) / sizeWithSpacing + columnsBeforeThisGroup, row);
		}
		private void Rebuild_Small(TilesCollection tiles, ref int index,
			ref List<Tuple<TileBase, Point>> gridPositions,
			Size spanUsedComingIn, int hOffset, int row, Point tileAreaLocation,
			int tileSizeSmall, int tileSpacing, Point groupLocation, int columnsBeforeThisGroup,
			ref Point groupExtent, ref int columnsInThisGroup
			)
		{
			// Only a run that starts on a small tile is placed here; any other size returns at
			// once with index unchanged.
			if (tiles[index].CurrentSizeResolved != TileSize.Small)
			{
				return;
			}
			Metrics metrics = control.InternalMetrics;
			int sizeWithSpacing = tileSizeSmall + tileSpacing;
			Size spanUsed = Size.Empty;
			int end = tiles.Count - 1;
			for (int i = index; i <= end; i++)
			{
				TileBase tile = tiles[i];
				TileSize s = tile.CurrentSizeResolved;
				// Small tiles fill a 2x2 block: two side by side in the top row, then two in the
				// row below. Once the width reaches 2, the next small tile wraps to the second row
				// and the height counter counts the tiles in that row.
				if (spanUsed.Width == 2)
				{
					if (spanUsed.Height == 0)
					{
						// first small in second column so reset
						spanUsed.Width = 0;
					}
					spanUsed.Height += 1;
				}
				// The run ends at the first tile larger than small, or when the 2x2 block is full.
				// Index then points at that tile, so the caller resumes there.
				if (s > TileSize.Small || (spanUsed.Width == 2 && spanUsed.Height == 2))
				{
					index = i;
					break;
				}
				Size actualTileSize = metrics.GetActualTileSize(tile);
				Rectangle bounds = CalculateTileBounds(tileAreaLocation, tileSizeSmall, tileSpacing, actualTileSize, hOffset,
					row + spanUsed.Height, spanUsedComingIn.Width + spanUsed.Width);
				this.tileBounds.Add(tile, bounds);
				Point gridPosition = CalculateGridPosition(bounds, groupLocation, sizeWithSpacing, columnsBeforeThisGroup,
					row + spanUsed.Height);
				gridPositions.Add(new Tuple<TileBase, Point>(tile, gridPosition));
				tile.GridPosition = gridPosition;
				// Column is relative to this group; the grid position adds the columns of earlier
				// groups to it.
				int column = (bounds.X - groupLocation.X) / sizeWithSpacing;
				groupExtent.X = Math.Max(groupExtent.X, bounds.Right);
				groupExtent.Y = Math.Max(groupExtent.Y, bounds.Bottom);
				spanUsed.Width += 1;
				columnsInThisGroup = Math.Max(columnsInThisGroup, column + spanUsed.Width);
				// When the run reaches the last tile, index is set one past the end so the caller
				// can tell the whole collection was consumed.
				if (i == end)
				{
					index = end + 1;
				}
			}
		}
		private void Rebuild()
		{
			if (groupBounds == null)
			{
				groupBounds = new Dictionary<TileGroup, Rectangle>();
			}
			else
			{
				groupBounds.Clear();
			}
			if (tileBounds == null)
			{
				tileBounds = new Dictionary<TileBase, Rectangle>();
			}
			else
			{
				tileBounds.Clear();
			}
			ResolutionIndependentMetrics metrics = control.Metrics.Current;
			Metrics userMetrics = control.InternalMetrics;
			bool isCollapsed = control.Collapsed;
			int tileRows = userMetrics.TileRows;
			TileGroupsCollection groups = control.Groups;
			int groupCount = groups.Count;
			int end = groupCount - 1;
			int tileSizeSmall = metrics.TileSizeSmall;
			int tileSpacing = metrics.TileSpacing;
			int sizeWithSpacing = tileSizeSmall + tileSpacing;
			int groupSpacing = metrics.GroupSpacing;
			int hOffset = 2 + tileSpacing;
			Rectangle workingGroupArea = userMetrics.GroupArea;
			Point groupLocation = workingGroupArea.Location;
			int groupsWithTiles = 0;
			this.extent = new Size(0, 0);
			this.gridExtent = new Point(0, 0);
			int generalSlotHeight = control.MinimumTileRowsResolved;
			int slotHeight = generalSlotHeight;
			int maxColums = tileRows;
			List<Tuple<TileBase, Point>> gridPositions = new List<Tuple<TileBase, Point>>();
			int columnsBeforeThisGroup = 0;
			for (int g = 0; g <= end; g++)
			{
				TileGroup group = groups[g];
				if (group.Tiles.Count == 0)
				{
					// Empty groups are still mapped, so the indexer works for them, but with
					// Rectangle.Empty and no width.
					this.groupBounds.Add(group, Rectangle.Empty);
					continue;
				}
				groupsWithTiles++;
				Padding margin = Padding.Empty;
				int captionTextHeight = userMetrics.GetGroupTextAreaHeight(out margin);
				Point topLeft = new Point(groupLocation.X, groupLocation.Y + captionTextHeight);
				topLeft.X += hOffset;
				topLeft.Y += hOffset;
				Point groupExtent = Point.Empty;
				int end2 = group.Tiles.Count - 1;
				Size spanUsed = Size.Empty;
				int hOffset2 = topLeft.X;
				int vRow = 0;
				int columnsInThisGroup = 0;
				TilesCollection tiles = group.Tiles;
				for (int i = 0; i <= end2; i++)
				{
					TileBase tile = tiles[i];
					TileSize s = tile.CurrentSizeResolved;
					Size layout = tile.LayoutDimensions;
					/*
					 * if width is 1 or 3 then if you want to set layout > 1 then set width to 2, i.e. add 1 to current width
					 * if width is 2 that means we've already put a wide tile in the same row 
					 * if height is 1 or 3 then if you want to set layout > 1 then set height to 2, i.e. add 1 to current height
					 * 
					 * if old height = 2 && new height != 2 && true layouut height > 1 then we need to add to vRow
					 */
					if (spanUsed.Width == 1 || spanUsed.Width == 3)
					{
						if (layout.Width > 1)
						{
							spanUsed.Width += 1;
						}
					}
					if (spanUsed.Height == 1 || spanUsed.Height == 3)
					{
						if (layout.Height > 1)
						{
							spanUsed.Height += 1;
						}
					}
					// A tall tile must start on a row that is a multiple of its height. If vRow is
					// not aligned, move down past the rows already used and start a new slot.
					if (layout.Height > 1 && (vRow % (layout.Height)) != 0)
					{
						vRow += spanUsed.Height; // add to vRow so it's the right offset
						spanUsed = Size.Empty;
					}
					Size totalSpanUsed = new Size(spanUsed.Width + layout.Width, spanUsed.Height + layout.Height);
					// The tile would overflow the slot width (MinimumTileRowsResolved cells), so
					// it wraps to the next row inside the same column block.
					if (totalSpanUsed.Width > generalSlotHeight)
					{
						spanUsed.Width = 0;
						vRow += spanUsed.Height;
						totalSpanUsed.Height = layout.Height;
						spanUsed.Height = 0;
					}
					if (totalSpanUsed.Height > slotHeight)
					{
						vRow += spanUsed.Height;
						spanUsed.Height = 0;
					}
					// The tile would run past the last row, so it starts a new column block to the
					// right of everything placed so far. For example, with 4 rows and vRow 3, a
					// tile of height 2 wraps.
					if (vRow + layout.Height > maxColums)
					{						
						spanUsed.Height = spanUsed.Width = vRow = 0;
						hOffset2 = groupExtent.X + tileSpacing;
					}
					if (s == TileSize.Small)
					{
						int oldI = i;
						Rebuild_Small(tiles, ref i, ref gridPositions,
							spanUsed, hOffset2, vRow, topLeft,
							tileSizeSmall, tileSpacing, groupLocation, columnsBeforeThisGroup,
							ref groupExtent, ref columnsInThisGroup
							);
						// A run of small tiles is always treated as a full 2x2 block, even when it
						// held fewer than four tiles, so the next tile is placed after the block.
						spanUsed.Width += 2;
						spanUsed.Height = Math.Max(spanUsed.Height, 2);
						// Rebuild_Small consumed every remaining tile, so the group is finished.
						if (i == end2 + 1)
						{
							break;
						}
						// Index now points at the first tile the run did not place. The loop's i++
						// would skip it, so step back once. If nothing was placed (i == oldI), i
						// is left alone and the loop moves on.
						if (i > oldI)
						{
							// so we don't miss one
							i--;
						}
						continue;
					}
					Size actualTileSize = userMetrics.GetActualTileSize(tile);
					Rectangle bounds = CalculateTileBounds(topLeft, tileSizeSmall, tileSpacing, actualTileSize, hOffset2, vRow, spanUsed.Width);
					this.tileBounds.Add(tile, bounds);
					int column = (bounds.X - groupLocation.X) / sizeWithSpacing;
					Point gridPosition = CalculateGridPosition(bounds, groupLocation, sizeWithSpacing, columnsBeforeThisGroup, vRow);
					gridPositions.Add(new Tuple<TileBase, Point>(tile, gridPosition));
					tile.GridPosition = gridPosition;
					columnsInThisGroup = Math.Max(columnsInThisGroup, column + layout.Width);
					groupExtent.X = Math.Max(groupExtent.X, bounds.Right);
					groupExtent.Y = Math.Max(groupExtent.Y, bounds.Bottom);
					spanUsed.Width += layout.Width;					
					spanUsed.Height = Math.Max(spanUsed.Height, layout.Height);
				}
				columnsBeforeThisGroup += columnsInThisGroup;
				groupExtent.X += hOffset;
				groupExtent.Y += hOffset;
				Rectangle groupBounds = new Rectangle(groupLocation.X, groupLocation.Y, groupExtent.X - groupLocation.X, groupExtent.Y - groupLocation.Y);
				this.groupBounds.Add(group, groupBounds);
				// The next group starts groupSpacing past this group's right edge, which already
				// includes hOffset.
				groupLocation.X = groupExtent.X;
				groupLocation.X += groupSpacing;
			}
			// Sizes come from the control's non-expanded size. The extent height is the control
			// height, not the tallest group.
			Size controlSize = control.InternalMetrics.GetControlSize(expanded: false);
			this.extent = Size.Empty;
			int maxGroupHeight = 0;
			if (this.groupSpaces == null)
			{
				this.groupSpaces = new List<Tuple<int, Rectangle>>();
			}
			else
			{
				this.groupSpaces.Clear();
			}
			if (groupsWithTiles > 0)
			{
				// The width is the group-area margin, plus one groupSpacing between each pair of
				// non-empty groups, plus each group width. Empty groups add nothing. For example,
				// margin 20, spacing 30 and three groups of width 100 give 20 + 2*30 + 300 = 380.
				int extent = metrics.GroupAreaMargin.Size.Width;
				extent += (groupsWithTiles - 1) * groupSpacing;
				foreach (Rectangle rect in this.groupBounds.Values)
				{
					if (!rect.IsEmpty)
					{
						extent += rect.Width;
						maxGroupHeight = Math.Max(maxGroupHeight, rect.Height);
					}
				}
				this.extent = new Size(extent, controlSize.Height);
				Padding unused = Padding.Empty;
				int groupTextHeight = userMetrics.GetGroupTextAreaHeight(out unused);
				int tilesY = workingGroupArea.Location.Y + groupTextHeight;
				// The spaces cover the full tile-row height whatever each group's actual height
				// is.
				int height = (sizeWithSpacing) * (tileRows);
				int index = 0;
				foreach (Rectangle rect in this.groupBounds.Values)
				{
					// The first space lies just left of the first group in dictionary order, even
					// when that group is empty (Rectangle.Empty gives X = -groupSpacing). After
					// that, each non-empty group adds one space at its right edge. Index counts
					// spaces, not groups.
					if (this.groupSpaces.Count == 0)
					{
						Rectangle spaceFirst = new Rectangle(rect.X - groupSpacing, tilesY, groupSpacing, height);
						this.groupSpaces.Add(new Tuple<int, Rectangle>(index, spaceFirst));
						index++;
					}
					if (!rect.IsEmpty)
					{
						Rectangle spaceBounds = new Rectangle(rect.Right, tilesY, groupSpacing, height);
						this.groupSpaces.Add(new Tuple<int, Rectangle>(index, spaceBounds));
						index++;
					}
				}
			}

			// When collapsed, the tallest group is centred vertically in the control above the
			// horizontal scroll bar. The offset is clamped at 0 so the content never moves up.
			if (control.Collapsed)
			{
				int offset = (controlSize.Height - metrics.HorizontalScrollBarHeight) / 2 - maxGroupHeight / 2;
				offset = Math.Max(offset, 0);
				this.OffsetTop(offset);
			}
			// columnsBeforeThisGroup now holds the total column count across all groups.
			control.TileKeyActionManager.Initialize(gridPositions, tileRows, columnsBeforeThisGroup);
		}
		private static int SpanUsedToPixels(int spanUsed, int tileSizeSmall, int tileSpacing)
		{
			return (tileSizeSmall + tileSpacing) * spanUsed;
		}
		/// <summary>
		/// New dictionaries are built instead of changing values while enumerating the existing
		/// ones.
		/// </summary>
		private void OffsetTop(int offset)
		{
			Dictionary<TileGroup, Rectangle> newGroups = new Dictionary<TileGroup, Rectangle>(this.groupBounds.Count);
			Dictionary<TileBase, Rectangle> newTiles = new Dictionary<TileBase, Rectangle>(this.tileBounds.Count);
			foreach (var pair in this.groupBounds)
			{
				Rectangle rect = pair.Value;
				rect.Offset(0, offset);
				newGroups.Add(pair.Key, rect);
			}
			foreach (var pair in this.tileBounds)
			{
				Rectangle rect = pair.Value;
				rect.Offset(0, offset);
				newTiles.Add(pair.Key, rect);
			}
			this.groupBounds = newGroups;
			this.tileBounds = newTiles;
			for (int i = 0; i < this.groupSpaces.Count; i++)
			{
				Rectangle rect = this.groupSpaces[i].Item2;
				rect.Offset(0, offset);
				this.groupSpaces[i] = new Tuple<int, Rectangle>(this.groupSpaces[i].Item1, rect);
			}
		}
	}
}
