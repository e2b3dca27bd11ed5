/*
 * Lays out the column header row. On each positioning pass it rebuilds its children from the
 * control's visible columns, reusing existing header elements where possible. Headers are shifted
 * left by the horizontal scroll position; headers scrolled fully off the left are skipped, and
 * layout stops once past the client's right edge. A filler header with no column covers leftover
 * space unless Details view auto-fits columns, and during a column drag a drag header following
 * the cursor is added last.
 */
using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;
using System.Runtime.Serialization.Formatters;
using System.Drawing.Design;

using Infragistics.Shared;
using Infragistics.Win;

namespace Infragistics.Win.UltraWinListView
{
    #region UltraListViewColumnHeaderAreaUIElement

    public class UltraListViewColumnHeaderAreaUIElement : UIElement
    {
        #region Private Vars

        private UltraListView listView;

        #endregion //Private Vars

        #region Constructor
        public UltraListViewColumnHeaderAreaUIElement(UltraListViewUIElement parent) : base(parent)
        {
        }
        #endregion //Constructor

        #region Properties
        /// <summary>
        /// Resolves the owning control on first use and caches it.
        /// </summary>
        public UltraListView ListView
        {
            get
            {
                if (this.listView == null)
                    this.listView = this.Control as UltraListView;

                return this.listView;
            }
        }

        /// <summary>
        /// Clipping keeps headers that are partly scrolled off from drawing outside the header
        /// area.
        /// </summary>
        protected override bool ClipChildren
        {
            get
            {
                return true;
            }
        }
        #endregion //Properties

        #region Methods

        /// <summary>
        /// Control-level values are resolved first without ultimate defaults, then the base class
        /// fills in, and only then are the ultimate defaults applied.
        /// </summary>
        protected override void InitAppearance(ref AppearanceData appearance, ref AppearancePropFlags requestedProps)
        {
            this.ListView.ResolveColumnHeaderAppearance( ref appearance, ref requestedProps, false );
			base.InitAppearance(ref appearance, ref requestedProps);
            this.ListView.ResolveColumnHeaderAppearanceUltimateDefaults(ref appearance, ref requestedProps);
        }

        protected override void PositionChildElements()
        {
            UIElementsCollection elements = this.ChildElements;
            // The old children stay in 'elements' as a pool for ExtractExistingElement, while the
            // field is reset so the loop adds to a fresh collection.
            this.childElementsCollection = null;
            UltraListView listView = this.ListView;
            VisibleColumnsCollection columns = listView.VisibleColumns;

            int cColumns = columns.Count;

            Rectangle headerAreaRect = this.RectInsideBorders;
            Rectangle rcColumnHeader = headerAreaRect;

            Point scrollPos = listView.ScrollManager.ScrollPosition;
            // Headers start left of the area by the scroll offset. Example: with scroll 150, the
            // first header's left edge is 150 pixels left of the area.
            rcColumnHeader.X -= scrollPos.X;

            Rectangle rcClient = this.ControlElement.RectInsideBorders;

            int left = 0;
            UltraListViewColumnHeaderUIElement uIElement = null;

            // Create visible regular column header ui elements
            //
            List<int> columnWidths = columns.ColumnWidths;
            for (int index = 0; index < cColumns; index++)
            {
                UltraListViewColumnBase column = columns[index];
                int width = columnWidths[index];
                left += width;

                // 'left' is the running right edge of the columns seen so far. Example: widths 100
                // and 100 with scroll 150: the first column ends at 100 < 150 and is skipped, and
                // the second is placed from -50 to +50 relative to the area, partly visible.
                if (left < scrollPos.X)
                {
                    rcColumnHeader.X += width;
                    continue;
                }

                // Manage ui element
                uIElement = UIElement.ExtractExistingElement(elements, typeof(UltraListViewColumnHeaderUIElement), true) as UltraListViewColumnHeaderUIElement;

                if (uIElement == null)
                    uIElement = new UltraListViewColumnHeaderUIElement(this, column);
                else
                    uIElement.Initialize(column);

                // Set the rect of the column header element
                rcColumnHeader.Width = width;

                uIElement.Rect = rcColumnHeader;

                // Add the ui element to the list
                this.ChildElements.Add(uIElement);

                rcColumnHeader.X += width;

                // Stops after the first header whose right edge passes the client's right edge, so
                // columns further right get no elements.
                if (rcColumnHeader.X > rcClient.Right)
                {
                    //End loop when the total visible size greater than the client size
                    break;
                }
            }

            // Create dummy column header element
            bool autoFitColumns = listView.View == UltraListViewStyle.Details && listView.ViewSettingsDetails.AutoFitColumnsResolved;
            // The filler header, with a null column, fills space to the right of the last header
            // when columns are not auto-fitted and the metrics report a positive width.
            if (!autoFitColumns && rcColumnHeader.X < rcClient.Right)
            {
                int propagatedWidth = listView.Metrics.DummyColumnHeaderWidth;
                if (propagatedWidth > 0)
                {
                    // Manage ui element
                    uIElement = UIElement.ExtractExistingElement(elements, typeof(UltraListViewColumnHeaderUIElement), true) as UltraListViewColumnHeaderUIElement;
                    if (uIElement == null)
                        uIElement = new UltraListViewColumnHeaderUIElement(this, null);
                    else
                        uIElement.Initialize(null);
                    // Set the rect of the column header element
                    rcColumnHeader.Width = propagatedWidth;

                    uIElement.Rect = rcColumnHeader;

                    // Add the ui element to the list
                    this.ChildElements.Add(uIElement);
                }
            }

            // Drag column
            UltraListViewColumnDragManager columnDragManager = listView.ColumnDragManager;

            // The drag header is added after all the others, so it is the last child of the area.
            if (columnDragManager.IsDragInProgress)
            {
                UltraListViewColumnBase dragColumn = columnDragManager.DragSourceColumn;

                UltraListViewDragColumnHeaderUIElement dragColumnHeaderUIElem = null;

                // Manage ui element
                dragColumnHeaderUIElem = UIElement.ExtractExistingElement(elements, typeof(UltraListViewDragColumnHeaderUIElement), true) as UltraListViewDragColumnHeaderUIElement;

                if (dragColumnHeaderUIElem == null)
                    dragColumnHeaderUIElem = new UltraListViewDragColumnHeaderUIElement(this, dragColumn);
                else
                    dragColumnHeaderUIElem.Initialize(dragColumn);

                Point cursorClient = listView.PointToClient(Control.MousePosition);

                int x_offset = columnDragManager.DragSourceColumnPixelDelta;
                // The cursor position minus the recorded delta gives the drag header's left edge.
                // Example: cursor X 200 and delta 30 places it at 170.
                int x = cursorClient.X - x_offset;

                // Set the rect of the column header element
                Rectangle rcDragColumnHeader = headerAreaRect;
                rcDragColumnHeader.X = x;
                rcDragColumnHeader.Width = dragColumn.SettingsResolved.Width;

                dragColumnHeaderUIElem.Rect = rcDragColumnHeader;

                // Add the ui element to the list
                this.ChildElements.Add(dragColumnHeaderUIElem);
            }
        }
       
        /// <summary>
        /// Left empty so the header area paints no background of its own.
        /// </summary>
        protected override void DrawBackColor(ref UIElementDrawParams drawParams)
        {
            // Do nothing since column header areas don't have back style 
        }
        #endregion //Methods
    }
    #endregion // UltraListViewColumnHeaderAreaUIElement
}
