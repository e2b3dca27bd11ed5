/*
 * Tracks a column header drag. The drag source is the column currently selected in the control's
 * SelectionManager, and the drag counts as in progress only while an internal flag is also set.
 * StartColumnDrag fires the cancelable ColumnMoving event and records the cursor's offset into the
 * header. OnColumnDragMove updates the drop target from the header under the cursor. EndColumnDrag
 * moves the source column to the target's visible index, fires ColumnMoved, and in every case
 * resets the selection, target and offset.
 */
using System;
using System.Drawing;

namespace Infragistics.Win.UltraWinListView
{
    #region UltraListViewColumnDragManager

    internal class UltraListViewColumnDragManager
    {
        #region Constructor

        internal UltraListViewColumnDragManager(UltraListView listView)
        {
            this.listView = listView;
        }
        #endregion Constructor

        #region Properties

        /// <summary>
        /// Pixel distance from the dragged header's left edge to the cursor when the drag started;
        /// the header area subtracts it so the drag header keeps the same spot under the cursor.
        /// </summary>
        public int DragSourceColumnPixelDelta
        {
            get { return this.dragSourceColumnPixelDelta; }
        }

        public bool IsDragInProgress
        {
            get { return this.DragSourceColumn != null; }
        }

        /// <summary>
        /// Compares visible indices. Example: source at index 3 and target at 1 gives Before,
        /// target at 5 gives After, and a missing or identical target gives None.
        /// </summary>
        public ColumnDragDirection DragDirection
        {
            get
            {
                UltraListViewColumnBase src = this.DragSourceColumn;
                UltraListViewColumnBase dst = this.DropTargetColumn;

                if (src != null && dst != null && src != dst)
                {
                    VisibleColumnsCollection visibleColumns = this.listView.VisibleColumns;

                    int srcIndex = visibleColumns.IndexOf(src);
                    int dstIndex = visibleColumns.IndexOf(dst);

                    return dstIndex < srcIndex ? ColumnDragDirection.Before : ColumnDragDirection.After;
                }

                return ColumnDragDirection.None;
            }
        }

        public UltraListViewColumnBase SelectedColumn
        {
            get { return this.listView.SelectionManager.SelectedColumn; }
        }

        /// <summary>
        /// Null unless a drag has started and a column is still selected, which makes this the
        /// single test for an active drag.
        /// </summary>
        public UltraListViewColumnBase DragSourceColumn
        {
            get
            {
                UltraListViewColumnBase selectedColumn = this.SelectedColumn;

                if (!this.columnDragInProgress || selectedColumn == null)
                    return null;

                return selectedColumn;
            }
        }

        public UltraListViewColumnBase DropTargetColumn
        {
            get
            {
                return this.dropTargetColumn;
            }

            // Every assignment dirties the control's child elements, even when the value is
            // unchanged, so the header area is laid out again on each set.
            set
            {
                if (value != this.dropTargetColumn)
                {
                    this.dropTargetColumn = value;
                }

                this.listView.UIElement.DirtyChildElements(true);
            }
        }
        #endregion // Properties

        #region Methods

        #region Public / Internal

        /// <summary>
        /// The flag is cleared first so a failed start leaves no drag active. Returns false with no
        /// selected column, when a ColumnMoving handler cancels, or when no header lies under the
        /// cursor.
        /// </summary>
        public bool StartColumnDrag(Point cursorPosition)
        {
            this.columnDragInProgress = false;

            if (this.SelectedColumn == null)
                return false;

            ColumnMovingEventArgs e = new ColumnMovingEventArgs(this.SelectedColumn);

            this.listView.EventManager.FireEvent(UltraListViewEventIds.ColumnMoving, e);

            if (e.Cancel == true)
            {
                return false;
            }

            UltraListViewColumnHeaderUIElement uiElem = this.ColumnHeaderElementFromPoint(cursorPosition);
            if (uiElem == null)
                return false;


            int cursorX = cursorPosition.X;
            int columnX = uiElem.Rect.X;
            // Example: cursor X 150 over a header starting at X 120 gives a delta of 30.
            this.dragSourceColumnPixelDelta = cursorX - columnX;

            this.columnDragInProgress = true;
            return this.columnDragInProgress;
        }

        /// <summary>
        /// Does nothing unless a drag is active. Outside any header the target is left unchanged,
        /// and over the source header the target is cleared.
        /// </summary>
        public void OnColumnDragMove(Point cursorPos)
        {
            UltraListViewColumnBase srcColumn = this.DragSourceColumn;

            if (srcColumn != null)
            {
                UIElement elemFromPoint = this.listView.UIElement.ElementFromPoint(cursorPos);

                UltraListViewColumnHeaderUIElement uiElem = this.ColumnHeaderElementFromPoint(cursorPos);
                if (uiElem != null)
                {
                    UltraListViewColumnBase dstColumn = uiElem.Column;

                    if (dstColumn != srcColumn)
                    {
                        this.DropTargetColumn = dstColumn;
                    }
                    else
                    {
                        this.DropTargetColumn = null;
                    }
                }
            }
        }

        /// <summary>
        /// With no selected column only the flag is cleared. Otherwise the finally block clears all
        /// drag state even when the drag is canceled, there is no target, or repositioning or an
        /// event handler throws.
        /// </summary>
        public void EndColumnDrag(bool canceled)
        {
            if (this.SelectedColumn == null)
            {
                this.columnDragInProgress = false;
                return;
            }

            try
            {
                if (!canceled)
                {
                    UltraListViewColumnBase srcColumn = this.DragSourceColumn;
                    UltraListViewColumnBase dstColumn = this.DropTargetColumn;

                    if (dstColumn == null)
                        return;

                    // The target's current visible index becomes the new position of the source
                    // column.
                    int pos = this.listView.VisibleColumns.IndexOf(dstColumn);

                    this.listView.RepositionColumnInDetailsView(srcColumn, pos);

                    // Fire the Moved event
                    ColumnMovedEventArgs e = new ColumnMovedEventArgs(srcColumn);

                    this.listView.EventManager.FireEvent(UltraListViewEventIds.ColumnMoved, e);
                }
            }
            finally
            {
                this.columnDragInProgress = false;
                this.listView.SelectionManager.SelectedColumn = null;
                this.DropTargetColumn = null;
                this.dragSourceColumnPixelDelta = 0;
            }
        }
        #endregion Public / Internal

        #region UIElement

        /// <summary>
        /// Only the X of the point matters, because Y is replaced by the top of the header area
        /// inside its borders. The floating drag header is skipped so the hit test finds the real
        /// header underneath it, and the first matching child wins.
        /// </summary>
        public UltraListViewColumnHeaderUIElement ColumnHeaderElementFromPoint(Point point)
        {
            UltraListViewColumnHeaderAreaUIElement columnHeaderAreaElem = this.listView.UIElement.GetDescendant(typeof(UltraListViewColumnHeaderAreaUIElement)) as UltraListViewColumnHeaderAreaUIElement;

            if (columnHeaderAreaElem == null)
                return null;

            point = new Point(point.X, columnHeaderAreaElem.RectInsideBorders.Y);

            int count = columnHeaderAreaElem.ChildElements.Count;
            
            for (int index = 0; index < count; index++)
            {
                Infragistics.Win.UIElement element = (Infragistics.Win.UIElement)columnHeaderAreaElem.ChildElements[index];
                UltraListViewColumnHeaderUIElement columnHeaderElem = element as UltraListViewColumnHeaderUIElement;

                if (columnHeaderElem == null)
                    continue;

                if (columnHeaderElem is UltraListViewDragColumnHeaderUIElement)
                    continue;

                if (columnHeaderElem.Rect.Contains(point))
                    return columnHeaderElem;
            }

            return null;
        }
        #endregion // UIElement

        #endregion // Methods

        #region Private Variables

        private UltraListView listView;
        /// <summary>
        /// Kept separately from the selection, so a selected column alone does not make a drag
        /// active.
        /// </summary>
        private bool columnDragInProgress;
        private UltraListViewColumnBase dropTargetColumn;
        private int dragSourceColumnPixelDelta;

        #endregion
    }

    #endregion // UltraListViewColumnDragManager
}
