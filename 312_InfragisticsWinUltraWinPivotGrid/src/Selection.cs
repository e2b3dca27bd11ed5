using System;
using System.Collections.Generic;
using System.Linq;
using Infragistics.Shared;
using Infragistics.Win.UltraWinPivotGrid.Data;
using Infragistics.Win.UltraWinPivotGrid.Internal;
using System.ComponentModel;
using System.Windows.Forms;
using System.Drawing;
using Infragistics.Olap;
using Infragistics.Win.UIActionNotification;
using Infragistics.Win.UltraWinPivotGrid;

namespace Infragistics.Win.UltraWinPivotGrid
{
    public class Selection : SubObjectBase
    {
        #region SelectableItem

        /// <summary>
        /// Adapts a row, column or cell index to ISelectableItem so the shared selection strategies
        /// can drive it. All kinds are always draggable and tab stops.
        /// </summary>
        internal abstract class SelectableItem : ISelectableItem
        {
            #region Private Vars

            private UltraPivotGrid control;

            #endregion

            #region ISelectableItem Members

            bool ISelectableItem.IsDraggable
            {
                get { return true; }
            }

            bool ISelectableItem.IsSelectable
            {
                get { return this.IsSelectable; }
            }

            bool ISelectableItem.IsSelected
            {
                get { return this.IsSelected; }
            }

            bool ISelectableItem.IsTabStop
            {
                get { return true; }
            }

            #endregion ISelectableItem Members

            #region Ctor

            internal SelectableItem(UltraPivotGrid control)
            {
                this.control = control;
            }

            #endregion Ctor

            #region Methods

            internal static SelectableItem FromISelectableItem(ISelectableItem item)
            {
                return item as SelectableItem;
            }

            #endregion Methods

            #region Properties
            internal UltraPivotGrid PivotGrid
            {
                get { return this.control; }
            }

            internal abstract bool IsSelectable { get; }
            internal abstract bool IsSelected { get; }
            internal abstract DataItemType ItemType { get; }

            #endregion Properties

            #region Abstract Methods

            internal abstract void Select(bool clearExisting, UIAction uiAction);

            internal abstract void Unselect(UIAction uiAction);

            internal abstract void SelectRange(SelectableItem pivotItem, bool clearExisting, UIAction uiAction);

            #endregion Abstract Methods
        }

        #endregion SelectableItem

        #region RowSelectableItem

        internal class RowSelectableItem : SelectableItem
        {
            #region Ctor

            internal RowSelectableItem(int index, UltraPivotGrid control)
                : base(control)
            {
                this.Index = index;
            }

            #endregion Ctor

            #region Properties

            public int Index { get; private set; }

            internal override bool IsSelectable
            {
                get { return this.PivotGrid.Selection.CanSelectRow(this.Index, Control.ModifierKeys); }
            }

            internal override bool IsSelected
            {
                get { return this.PivotGrid.Selection.IsRowSelected(this.Index); }
            }

            internal override DataItemType ItemType
            {
                get { return DataItemType.Row; }
            }

            #endregion Properties

            #region Methods

            internal override void Select(bool clearExisting, UIAction uiAction)
            {
                this.PivotGrid.Selection.Rows.Add(this.Index, uiAction, clearExisting);
            }

            internal override void SelectRange(SelectableItem pivotItem, bool clearExisting, UIAction uiAction)
            {
                // A range needs both ends in the same area. A mixed pair selects nothing.
                var item = pivotItem as RowSelectableItem;

                // Cant select range if the item is not a matching item.
                //
                if (item == null)
                    return;

                // Orders the two indexes so a range works whichever end the drag started from.
                // Dragging from 7 back to 4 selects rows 4, 5, 6 and 7.
                int fromIndex = this.Index < item.Index 
                    ? this.Index 
                    : item.Index;

                int toIndex = this.Index > item.Index 
                    ? this.Index 
                    : item.Index;

                int[] rows = new int[toIndex - fromIndex + 1];
                for (int i = fromIndex; i <= toIndex; i++)
                {
                    rows[i - fromIndex] = i;
                }

                this.PivotGrid.Selection.Rows.AddRange(rows, clearExisting, uiAction);
            }

            internal override void Unselect(UIAction uiAction)
            {
                // No need to send notifications if the item is not selected.
                //
                if (!this.PivotGrid.Selection.IsRowSelected(this.Index))
                    return;

                this.PivotGrid.Selection.Rows.Remove(this.Index, uiAction);
            }

            #endregion Methods
        }

        #endregion RowSelectableItem

        #region ColumnSelectableItem

        internal class ColumnSelectableItem : SelectableItem
        {
            #region Ctor

            internal ColumnSelectableItem(int index, UltraPivotGrid control)
                : base(control)
            {
                this.Index = index;
            }

            #endregion Ctor

            #region Properties

            public int Index { get; private set; }

            internal override bool IsSelectable
            {
                get { return this.PivotGrid.Selection.CanSelectColumn(this.Index, Control.ModifierKeys); }
            }

            internal override bool IsSelected
            {
                get { return this.PivotGrid.Selection.IsColumnSelected(this.Index); }
            }

            internal override DataItemType ItemType
            {
                get { return DataItemType.Column; }
            }

            #endregion Properties

            #region Methods

            internal override void Select(bool clearExisting, UIAction uiAction)
            {
                this.PivotGrid.Selection.Columns.Add(this.Index, uiAction, clearExisting);
            }

            internal override void SelectRange(SelectableItem pivotItem, bool clearExisting, UIAction uiAction)
            {
                ColumnSelectableItem item = pivotItem
                    as ColumnSelectableItem;

                // Cant select range if the item is not a matching item.
                //
                if (item == null)
                    return;

                int fromIndex = this.Index < item.Index
                    ? this.Index
                    : item.Index;

                int toIndex = this.Index > item.Index
                    ? this.Index
                    : item.Index;

                int[] cols = new int[toIndex - fromIndex + 1];
                for (int i = fromIndex; i <= toIndex; i++)
                    cols[i - fromIndex] = i;

                this.PivotGrid.Selection.Columns.AddRange(cols, clearExisting, uiAction);
            }

            internal override void Unselect(UIAction uiAction)
            {
                // No need to send notifications if the item is not selected.
                //
                if (!this.PivotGrid.Selection.IsColumnSelected(this.Index))
                    return;

                this.PivotGrid.Selection.Columns.Remove(this.Index, uiAction);
            }

            #endregion Methods
        }

        #endregion ColumnSelectableItem

        #region CellSelectableItem

        internal class CellSelectableItem : SelectableItem
        {
            #region Ctor

            internal CellSelectableItem(int row, int column, UltraPivotGrid control)
                : base(control)
            {
                this.Row = row;
                this.Column = column;
            }

            #endregion Ctor

            #region Properties

            public int Row { get; private set; }
            public int Column { get; private set; }

            internal override bool IsSelectable
            {
                get
                {
                    // A cell is selectable by mouse only when its click action is SelectCell,
                    // whatever the Allow settings say.
                    var clickAction = Infragistics.Win.UltraWinPivotGrid.Data.PivotGridCell.GetClickAction(this.PivotGrid, this.Row, this.Column);

                    if (clickAction != CellClickAction.SelectCell)
                        return false;

                    return this.PivotGrid.Selection.CanSelectCell(
                        this.Row, this.Column, 
                        Control.ModifierKeys 
                        );
                }
            }

            internal override bool IsSelected
            {
                get { return this.PivotGrid.Selection.IsCellSelected(this.Row, this.Column); }
            }

            internal override DataItemType ItemType
            {
                get { return DataItemType.Cell; }
            }

            #endregion Properties

            #region Methods

            internal override void Select(bool clearExisting, UIAction uiAction)
            {
                this.PivotGrid.Selection.Cells.Add(this.Row, this.Column, uiAction, clearExisting);
            }

            internal override void SelectRange(SelectableItem pivotItem, bool clearExisting, UIAction uiAction)
            {
                CellSelectableItem item = pivotItem
                    as CellSelectableItem;

                // Cant select range if the item is not a matching item.
                //
                if (item == null)
                    return;

                // Normalizes both corners so the rectangle is the same whichever corner is the
                // anchor. Corners (5,2) and (3,4) give rows 3 to 5 and columns 2 to 4, 9 cells,
                // added row by row.
                int rowFrom = this.Row;
                int rowTo = item.Row;

                if (rowFrom > rowTo)
                {
                    int tmp = rowTo;
                    rowTo = rowFrom;
                    rowFrom = tmp;
                }

                int colFrom = this.Column;
                int colTo = item.Column;

                if (colFrom > colTo)
                {
                    int tmp = colTo;
                    colTo = colFrom;
                    colFrom = tmp;
                }

                List<int[]> cells = new List<int[]>();

                for (int row = rowFrom; row <= rowTo; row++)
                {
                    for (int col = colFrom; col <= colTo; col++)
                        cells.Add(new int[] { row, col });
                }

                this.PivotGrid.Selection.Cells.AddRange(cells, clearExisting, uiAction);
            }

            internal override void Unselect(UIAction uiAction)
            {
                // No need to send notifications if the item is not already unselected.
                //
                if (!this.PivotGrid.Selection.IsCellSelected(this.Row, this.Column))
                    return;

                this.PivotGrid.Selection.Cells.Remove(this.Row, this.Column, uiAction);
            }

            #endregion Methods
        }

        #endregion CellSelectableItem

        #region Constants
        internal const int DragScrollGutter = 16;
        internal const int DragScrollPixelDeltaBase = 16;
        #endregion Constants

        #region Private Vars

        private const AllowDisparateSelection DefaultAllowDisparateSelection = AllowDisparateSelection.All;
        private const AllowSelection DefaultAllowSelection = AllowSelection.Extended;

        private UltraPivotGrid control;

        private AllowDisparateSelection allowDisparateSelection = AllowDisparateSelection.All;
        private AllowSelection allowRowSelection = AllowSelection.Extended;
        private AllowSelection allowColumnSelection = AllowSelection.Extended;
        private AllowSelection allowCellSelection = AllowSelection.Extended;

        private SelectedRowsCollection rows;
        private SelectedColumnsCollection columns;
        private SelectedCellsCollection cells;

        #endregion Private Vars

        #region Ctors

        internal Selection(UltraPivotGrid control)
        {
            this.control = control;
        }

        #endregion Ctors

        #region Public Methods

        /// <summary>
        /// Gets or sets whether to allow selecting multiple element at different region points of the PivotGrid.
        /// </summary>
        /// <remarks>
        /// <para class="body"><b>Applies To:</b></para>
        /// <para class="body"><see cref="Selection.Rows"/>, <see cref="Selection.Columns"/> and <see cref="Selection.Cells"/> collections and their respective methods for selection.</para>
        /// <para class="body">If you want to prevent the user from selecting multiple elements that are in different regions of the pivotgrid, set this property to <b>NotAllowed</b>.</para>
        /// </remarks>
        /// <seealso cref="Selection.Rows"/><seealso cref="Selection.Columns"/><seealso cref="Selection.Cells"/><seealso cref="AllowDisparateSelection"/>
        [DefaultValue(DefaultAllowDisparateSelection)]
        public AllowDisparateSelection AllowDisparateSelection
        {
            get
            {
                return this.allowDisparateSelection;
            }
            set
            {
                if (value != this.allowDisparateSelection)
                {
                    this.allowDisparateSelection = value;

                    this.NotifyPropChange(PropertyIds.AllowDisparateSelection);
                }
            }
        }

        /// <summary>
        /// Serialization and Reset compare against All, matching the DefaultValue constant. The two
        /// must change together.
        /// </summary>
        protected bool ShouldSerializeAllowDisparateSelection()
        {
            return this.allowDisparateSelection != AllowDisparateSelection.All;
        }

        protected void ResetAllowDisparateSelection()
        {
            this.AllowDisparateSelection = AllowDisparateSelection.All;
        }

        /// <summary>
        /// Returns or sets whether rows in the PivotGrid should be selectable.
        /// </summary>
        /// <remarks>
        /// <para class="body">Note that this property only applies to rows that are selected using click. Rows can still be selected programatically using the <see cref="SelectedRowsCollection.Add(int)"/> methods.</para>
        /// <para class="body"><b>Applies To:</b></para>
        /// <para class="body">Only rows that can be selected by clicking on them with the mouse.</para>
        /// </remarks>
        /// <seealso cref="Selection.Rows"/>
        [DefaultValue(DefaultAllowSelection)]
        public AllowSelection AllowRowSelection
        {
            get
            {
                return this.allowRowSelection;
            }
            set
            {
                if (value != this.allowRowSelection)
                {
                    this.allowRowSelection = value;

                    this.NotifyPropChange(PropertyIds.AllowRowSelection);
                }
            }
        }

        protected bool ShouldSerializeAllowRowSelection()
        {
            return this.allowRowSelection != AllowSelection.Extended;
        }

        protected void ResetAllowRowSelection()
        {
            this.AllowRowSelection = AllowSelection.Extended;
        }

        /// <summary>
        /// Returns or sets whether columns in the PivotGrid should be selectable.
        /// </summary>
        /// <remarks>
        /// <para class="body">Note that this property only applies to columns that are selected using click. Columns can still be selected programatically using the <see cref="SelectedColumnsCollection.Add(int)"/> methods.</para>
        /// <para class="body"><b>Applies To:</b></para>
        /// <para class="body">Only columns that can be selected by clicking on them with the mouse.</para>
        /// </remarks>
        /// <seealso cref="Selection.Columns"/>
        [DefaultValue(DefaultAllowSelection)]
        public AllowSelection AllowColumnSelection
        {
            get
            {
                return this.allowColumnSelection;
            }
            set
            {
                if (value != this.allowColumnSelection)
                {
                    this.allowColumnSelection = value;

                    this.NotifyPropChange(PropertyIds.AllowColumnSelection);
                }
            }
        }

		protected bool ShouldSerializeAllowColumnSelection()
		{
			return this.allowColumnSelection != AllowSelection.Extended;
		}

		protected void ResetAllowColumnSelection()
		{
            AllowColumnSelection = AllowSelection.Extended;
		}

        /// <summary>
        /// Returns or sets whether cells in the PivotGrid should be selectable.
        /// </summary>
        /// <remarks>
        /// <para class="body">Note that this property only applies to cells that are selected using click. Cells can still be selected programatically using the <see cref="SelectedCellsCollection.Add(int,int)"/> methods.</para>
        /// <para class="body"><b>Applies To:</b></para>
        /// <para class="body">Only cells that can be selected by clicking on them with the mouse.</para>
        /// </remarks>
        /// <seealso cref="Selection.Cells"/>
        [DefaultValue(DefaultAllowSelection)]
        public AllowSelection AllowCellSelection
        {
            get
            {
                return this.allowCellSelection;
            }
            set
            {
                if (value != this.allowCellSelection)
                {
                    this.allowCellSelection = value;

                    this.NotifyPropChange(PropertyIds.AllowCellSelection);
                }
            }
        }

		protected bool ShouldSerializeAllowCellSelection()
		{
			return this.allowCellSelection != AllowSelection.Extended;
		}

		protected void ResetAllowCellSelection()
		{
            AllowCellSelection = AllowSelection.Extended;
		}

        /// <summary>
        /// Collection of selected rows
        /// </summary>
        /// <remarks>
        /// <para class="body">
        /// Rows are interrogated at their deepest level (the cell intersection of all parent rows and columns).
        /// This means that elements up and down the given axis can be selected without appearing in this collection.
        /// This also means that all children elements are implictly selected when a parent element is selected.
        /// </para>
        /// <para class="body">
        /// For example, if a row named '0' has two children named '1' and '2', of with '1' is expanded into '0.1' and '0.2', 
        /// then '0' row be be considered selected even though it is not part of this collection (only '0.1' and '0.2' are in this collection). 
        /// and '0.1' and '0.2' will also be considered selected.
        /// </para>
        /// <para class="body"><b>Note:</b> Has no effect when PivotGrid DataSource is not loaded (<see cref="UltraPivotGrid.IsDataSourceLoaded"/>).</para>
        /// </remarks>
        /// <seealso cref="SelectedRowsCollection"/>
        /// <seealso cref="Selection.AllowRowSelection"/>
        /// <seealso cref="UltraPivotGrid.IsDataSourceLoaded"/>
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public SelectedRowsCollection Rows
        {
            get
            {
                // Created on first access and hooked to the sub-object handler, so its changes
                // bubble up through OnSubObjectPropChanged.
                if (this.rows == null)
                {
                    this.rows = new SelectedRowsCollection(this);
                    this.rows.SubObjectPropChanged += this.SubObjectPropChangeHandler;
                }

                return this.rows;
            }
        }

        /// <summary>
        /// Collection of selected columns
        /// </summary>
        /// /// <remarks>
        /// <para class="body">
        /// Columns are interrogated at their deepest level (the cell intersection of all parent rows and columns).
        /// This means that elements up and down the given axis can be selected without appearing in this collection.
        /// This also means that all children elements are implictly selected when a parent element is selected.
        /// </para>
        /// <para class="body">
        /// For example, if a column named '0' has two children named '1' and '2', of with '1' is expanded into '0.1' and '0.2', 
        /// then '0' row be be considered selected even though it is not part of this collection (only '0.1' and '0.2' are in this collection). 
        /// and '0.1' and '0.2' will also be considered selected.
        /// </para>
        /// <para class="body"><b>Note:</b> Has no effect when PivotGrid DataSource is not loaded (<see cref="UltraPivotGrid.IsDataSourceLoaded"/>).</para>
        /// </remarks>
        /// <seealso cref="SelectedColumnsCollection"/>
        /// <seealso cref="Selection.AllowColumnSelection"/>
        /// <seealso cref="UltraPivotGrid.IsDataSourceLoaded"/>
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public SelectedColumnsCollection Columns
        {
            get
            {
                if (this.columns == null)
                {
                    this.columns = new SelectedColumnsCollection(this);
                    this.columns.SubObjectPropChanged += this.SubObjectPropChangeHandler;
                }

                return this.columns;
            }
        }

        /// <summary>
        /// Collection of selected cells
        /// </summary>
        /// /// <remarks>
        /// <para class="body">
        /// Cells are interrogated at their deepest level (the cell intersection of all parent rows and columns).
        /// This means that elements up and down the given axis can be selected without appearing in this collection.
        /// This also means that all children elements are implictly selected when a parent element is selected.
        /// </para>
        /// <para class="body">
        /// For example, if a cell intersection of row '0' and column '0' has two column 
        /// children named '1' and '2', of with '1' is expanded into '0.1' and '0.2'. 
        /// Both column '0.1' and '0.2' are considered selected even though only one cell is selected.
        /// </para>
        /// <para class="body"><b>Note:</b> Specific columns from a cell intersection can be selected provided the column is in the collection. However, entire column will be considered selected.</para>
        /// <para class="body"><b>Note:</b> Has no effect when PivotGrid DataSource is not loaded (<see cref="UltraPivotGrid.IsDataSourceLoaded"/>).</para>
        /// </remarks>
        /// <seealso cref="SelectedCellsCollection"/>
        /// <seealso cref="Selection.AllowColumnSelection"/>
        /// <seealso cref="Selection.AllowRowSelection"/>
        /// <seealso cref="Selection.AllowCellSelection"/>
        /// <seealso cref="UltraPivotGrid.IsDataSourceLoaded"/>
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public SelectedCellsCollection Cells
        {
            get
            {
                if (this.cells == null)
                {
                    this.cells = new SelectedCellsCollection(this);
                    this.cells.SubObjectPropChanged += this.SubObjectPropChangeHandler;
                }

                return this.cells;
            }
        }

        /// <summary>
        /// Clears any selected 'row', 'column', and 'cell'.
        /// </summary>
        public void Clear()
        {
            this.Clear(UIAction.None);
        }

        internal void Clear(UIAction action)
        {
            this.ProcessSelectionChange(SelectionChangeType.Clear, null, true, action);
        }

        /// <summary>
        /// Empties the existing collections without raising SelectionChanging/SelectionChanged or
        /// property changes. It is used when the data source changes, where old indexes no longer
        /// apply.
        /// </summary>
        internal void ClearSilently()
        {
            if (this.cells != null)
                this.cells.ClearHelper(false);

            if (this.rows != null)
                this.rows.ClearHelper(false);

            if (this.columns != null)
                this.columns.ClearHelper(false);
        }
        #endregion Public Methods

        #region Enforced Method Overrides

        /// <summary>
        /// Called when the property of a sub object has been changed
        /// </summary>
        /// <param name="propChange">An instance of <see cref="PropChangeInfo"/> containing information about the triggered notification.</param>
        protected override void OnSubObjectPropChanged(PropChangeInfo propChange)
        {
            object obj = propChange.Source;
            // Maps the sending child collection to its property id. Sources that are none of the
            // three give 0 and are not forwarded.
            PropertyIds id = (PropertyIds)(
                obj == this.rows ? PropertyIds.Rows :
                obj == this.columns ? PropertyIds.Columns :
                obj == this.cells ? PropertyIds.Cells : 0);
            
            if (id != (PropertyIds)0)
                this.NotifyPropChange(id, propChange);
        }
        #endregion Enforced Method Overrides

        #region Internal Methods

        internal PivotGridData Data
        {
            get { return this.control.Data; }
        }

        /// <summary>
        /// Throws while any collection is in the middle of Add, Remove or Clear. This stops
        /// re-entrant edits from notification handlers.
        /// </summary>
        internal void VerifyCanModify(string collection)
        {
            bool changing = (this.rows != null && this.rows.IsChanging) ||
                            (this.columns != null && this.columns.IsChanging) ||
                            (this.cells != null && this.cells.IsChanging);

            if (changing)
                throw new CannotModifySelectionException(collection);
        }

        /// <summary>
        /// Central path for every user or API selection change. It builds the proposed state,
        /// raises the cancellable SelectionChanging event, commits only the areas that changed,
        /// then raises SelectionChanged and a property change. It returns false when cancelled.
        /// </summary>
        internal bool ProcessSelectionChange(SelectionChangeType change, SubObjectBase collection, bool clearExisting, UIAction action)
        {
            SelectedRowsCollectionBase rows = null;
            SelectedColumnsCollectionBase cols = null;
            SelectedCellsCollectionBase cells = null;

            PivotGridData data = this.Data;

            bool changedRows = false;
            bool changedColumns = false;
            bool changedCells = false;

            switch (change)
            {
                case SelectionChangeType.Clear:

                    rows = new SelectedRowsCollectionBase(data);
                    cols = new SelectedColumnsCollectionBase(data);
                    cells = new SelectedCellsCollectionBase(data);
                    changedRows = this.Rows.Count > 0;
                    changedColumns = this.Columns.Count > 0;
                    changedCells = this.Cells.Count > 0;
                    // Clear always discards everything, whatever the caller passed.
                    clearExisting = true;

                    break;

                case SelectionChangeType.RowSelected:
                case SelectionChangeType.RowDeselected:

                    rows = collection as SelectedRowsCollectionBase;
                    changedRows = true;
                    break;

                case SelectionChangeType.ColumnSelected:
                case SelectionChangeType.ColumnDeselected:

                    cols = collection as SelectedColumnsCollectionBase;
                    changedColumns = true;
                    break;

                case SelectionChangeType.CellSelected:
                case SelectionChangeType.CellDeselected:

                    cells = collection as SelectedCellsCollectionBase;
                    changedCells = true;
                    break;
            }

            // Any collection not supplied by the change is cloned from the current state. It is
            // emptied when clearExisting is set, so a single-area change can also wipe the other
            // areas.
            if (rows == null)
            {
                rows = this.Rows.Clone() as SelectedRowsCollectionBase;


                if (clearExisting)
                {
                    // Changed is recorded before clearing so that only areas that actually held
                    // items get reinitialized.
                    changedRows = rows.Count > 0;
                    rows.ClearHelper(false);
                }
            }

            if (cols == null)
            {
                cols = this.Columns.Clone() as SelectedColumnsCollectionBase;

                if (clearExisting)
                {
                    changedColumns = cols.Count > 0;
                    cols.ClearHelper(false);
                }
            }

            if (cells == null)
            {
                cells = this.Cells.Clone() as SelectedCellsCollectionBase;

                if (clearExisting)
                {
                    changedCells = cells.Count > 0;
                    cells.ClearHelper(false);
                }
            }

            // Handlers receive the proposed post-change collections, not the live ones. Cancelling
            // therefore leaves the current selection exactly as it was.
            SelectionChangingEventArgs e = new SelectionChangingEventArgs(action, rows, cols, cells, change, clearExisting);

            this.control.RaiseEvent(UltraPivotGridEventIds.SelectionChanging, e);

            // A cancel returns before any collection is replaced and before SelectionChanged is
            // raised.
            if (e.Cancel)
                return false;

            // InitializeFrom copies the proposed table again, so a handler keeping the event-args
            // collections cannot alter the committed selection afterwards.
            if (changedRows)
                this.Rows.InitializeFrom(rows);

            if (changedColumns)
                this.Columns.InitializeFrom(cols);

            if (changedCells)
                this.Cells.InitializeFrom(cells);

            #region Raise SelectionChanged Notification

            SelectionChangedEventArgs scEnv = new SelectionChangedEventArgs(action, change);
            this.control.RaiseEvent(UltraPivotGridEventIds.SelectionChanged, scEnv);

			PropChangeInfo subChange = null;

			switch (change)
			{
				case SelectionChangeType.RowSelected:
				case SelectionChangeType.RowDeselected:
					subChange = new PropChangeInfo(this.rows, PropertyIds.Rows);
					break;

				case SelectionChangeType.ColumnSelected:
				case SelectionChangeType.ColumnDeselected:
					subChange = new PropChangeInfo(this.columns, PropertyIds.Columns);
					break;

				case SelectionChangeType.CellSelected:
				case SelectionChangeType.CellDeselected:
					subChange = new PropChangeInfo(this.cells, PropertyIds.Cells);
					break;

				case SelectionChangeType.Clear:
					break;
            }

			// notify there has been a property change
			this.NotifyPropChange(PropertyIds.Selection, subChange);

            #endregion Raise SelectionChanged Notification

            return true;
        }

        internal void Reset()
        {
            this.ResetAllowDisparateSelection();
            this.ResetAllowColumnSelection();
            this.ResetAllowRowSelection();
            this.ResetAllowCellSelection();
        }

        internal bool ShouldSerialize()
        {
            return this.ShouldSerializeAllowCellSelection() ||
                   this.ShouldSerializeAllowColumnSelection() ||
                   this.ShouldSerializeAllowDisparateSelection() ||
                   this.ShouldSerializeAllowRowSelection();
        }

        internal bool IsColumnSelected(int columnIndex)
        {
            string key = columnIndex.ToString();
            return this.columns != null && this.columns.ContainsKey(key);
        }

        internal bool IsRowSelected(int rowIndex)
        {
            string key = rowIndex.ToString();

            return this.rows != null && this.rows.ContainsKey(key);
        }

        internal bool IsCellSelected(int rowIndex, int columnIndex)
        {
            string key = Selection.BuildCellKey(rowIndex, columnIndex);

            return this.cells != null && this.cells.ContainsKey(key);
        }

        /// <summary>
        /// Scans every selected cell key, so the cost is linear in the cell count. It answers
        /// whether any selected cell sits in the given row or column.
        /// </summary>
        internal bool HasSelectedCell(AxisType axisType, int index)
        {
            // If there are no cells selected, returned false. (No cells would be selected).
            //
            if (this.cells == null || this.cells.Count == 0)
                return false;

            // For every cell we need to parse the cell string and retrieve the numbers.
            // The axis string is a concatenation of row and column index. We also need to detect
            // duplicates, and it is faster to split the concatenated string that to maintain a separate list.
            //
            foreach (string key in this.cells.Table.Keys)
            {
                int rowIndex;
                int columnIndex;

                if (!Selection.ParseCellKey(key, out rowIndex, out columnIndex))
                    continue;

                // So they expression can match, we need to map the index of the header with the
                // the row or column coordinates of the key string.
                //
                if (((axisType == AxisType.Column
                    && index == columnIndex) ||
                    (
                     axisType == AxisType.Row &&
                     index == rowIndex)))
                    return true;
            }

            return false;
        }
        
        /// <summary>
        /// Cell keys are "row.column", for example row 3, column 12 gives "3.12". ParseCellKey
        /// depends on this exact format.
        /// </summary>
        internal static string BuildCellKey(int rowIndex, int colIndex)
        {
            return string.Format("{0}.{1}", rowIndex, colIndex);
        }

        /// <summary>
        /// Splits a "row.column" key back into indexes. It fails, with both outputs set to -1
        /// first, on null, empty, a wrong piece count or non-integers. A negative index such as
        /// "-1.2" still parses.
        /// </summary>
        internal static bool ParseCellKey(string key, out int rowIndex, out int colIndex)
        {
            rowIndex = colIndex = -1;

            if (string.IsNullOrEmpty(key))
                return false;

            char seperator = '.';

            string[] indexes = key.Split(seperator);

            if (indexes.Length != 2)
                return false;

            return int.TryParse(indexes[0], out rowIndex) &&
                   int.TryParse(indexes[1], out colIndex);
            }

        internal bool CanSelectCell(int rowIndex, int colIndex, Keys modifiers)
        {
            bool b1, b2;
            return this.CanSelectCell(rowIndex, colIndex, modifiers, out b1, out b2);
        }

        /// <summary>
        /// Decides whether a click may select the cell and whether it must clear the rest. If
        /// disparate cell selection is off and rows or columns are selected, a Ctrl-click is
        /// refused and a plain click replaces everything. Otherwise Single mode or a plain click
        /// clears, and Ctrl in Extended mode adds.
        /// </summary>
        internal bool CanSelectCell(int rowIndex, int colIndex, Keys modifiers, out bool isSelected, out bool clearExisting)
        {
            clearExisting = false;

            string key = Selection.BuildCellKey(rowIndex, colIndex);

            // isSelected is set before any early return, so callers get it even when selection is
            // refused.
            isSelected = this.cells != null && this.cells.ContainsKey(key);

            if (this.AllowCellSelection == AllowSelection.None)
                return false;

            bool controlDown = (modifiers & Keys.Control) == Keys.Control;

            bool hasRows = this.rows != null && this.rows.Count > 0;
            bool hasColumns = this.columns != null && this.columns.Count > 0;

            if ((this.AllowDisparateSelection & AllowDisparateSelection.Cells) != AllowDisparateSelection.Cells
                 &&
                (hasRows || hasColumns))
            {
                if (controlDown)
                    return false;

                clearExisting = true;
                return true;
            }

            clearExisting = this.AllowCellSelection == AllowSelection.Single || !controlDown;

            return true;
        }

        internal bool CanSelectColumn(int colIndex, Keys modifiers)
        {
            bool b1, b2;
            return this.CanSelectColumn(colIndex, modifiers, out b1, out b2);
        }

        /// <summary>
        /// Same rules as CanSelectCell, with rows and cells as the conflicting areas.
        /// </summary>
        internal bool CanSelectColumn(int colIndex, Keys modifiers, out bool isSelected, out bool clearExisting)
        {
            clearExisting = false;

            string key = colIndex.ToString();

            isSelected = this.columns != null && this.columns.ContainsKey(key);

            if (this.AllowColumnSelection == AllowSelection.None)
                return false;

            bool controlDown = (modifiers & Keys.Control) == Keys.Control;

            bool hasRows = this.rows != null && this.rows.Count > 0;
            bool hasCells = this.cells != null && this.cells.Count > 0;

            if ((this.AllowDisparateSelection & AllowDisparateSelection.Columns) != AllowDisparateSelection.Columns
                 &&
                (hasRows || hasCells))
            {
                if (controlDown)
                    return false;

                clearExisting = true;
                return true;
            }

            clearExisting = this.AllowColumnSelection == AllowSelection.Single || !controlDown;

            return true;
        }

        internal bool CanSelectRow(int rowIndex, Keys modifiers)
        {
            bool b1, b2;
            return this.CanSelectRow(rowIndex, modifiers, out b1, out b2);
        }

        /// <summary>
        /// Same rules as CanSelectCell, with columns and cells as the conflicting areas.
        /// </summary>
        internal bool CanSelectRow(int rowIndex, Keys modifiers, out bool isSelected, out bool clearExisting)
        {
            clearExisting = false;

            string key = rowIndex.ToString();

            isSelected = this.rows != null && this.rows.ContainsKey(key);

            if (this.AllowRowSelection == AllowSelection.None)
                return false;

            bool controlDown = (modifiers & Keys.Control) == Keys.Control;

            bool hasCols = this.columns != null && this.columns.Count > 0;
            bool hasCells = this.cells != null && this.cells.Count > 0;

            if ((this.AllowDisparateSelection & AllowDisparateSelection.Rows) != AllowDisparateSelection.Rows
                 &&
                (hasCols || hasCells))
            {
                if (controlDown)
                    return false;

                clearExisting = true;
                return true;
            }

            clearExisting = this.AllowRowSelection == AllowSelection.Single || !controlDown;

            return true;
        }


        /// <summary>
        /// Picks the strategy from the Allow setting for the item's area, falling back to Extended.
        /// A null or foreign item throws here, since its ItemType is read without a check.
        /// </summary>
        internal SelectionStrategyBase GetSelectionStrategy(ISelectableItem selectableItem)
        {
            SelectableItem pivotGridItem = selectableItem as SelectableItem;
            AllowSelection allow = AllowSelection.None;

            switch (pivotGridItem.ItemType)
            {
                case DataItemType.Cell:
                    allow = this.AllowCellSelection;
                    break;

                case DataItemType.Column:
                    allow = this.AllowColumnSelection;
                    break;

                case DataItemType.Row:
                    allow = this.AllowRowSelection;
                    break;
            }

            switch (allow)
            {
                case AllowSelection.Single:
                    return new SelectionStrategySingle(this.control);

                case AllowSelection.None:
                    return new SelectionStrategyNone(this.control);
            }

            return new SelectionStrategyExtended(this.control);
        }

        /// <summary>
        /// Returns the drag-scroll timer interval in milliseconds. The farther the pointer is from
        /// the origin, the shorter the interval and the faster the scroll.
        /// </summary>
        internal int GetDragScrollTimerInterval(Orientation orientation, int distanceFromOrigin)
        {
            Size viewSize = this.control.Metrics.CellAreaViewSize;

            // Max timeout limit in ms
            //
            const int maxInterval = 500;

            // Min time out limit in ms
            //
            const int minInterval = 5;

            // Scrolling reaches full speed 40% of the view away from the origin. With a 500 px
            // tall view the slice is 200 px, so 200 px away gives e^-4.6 and 500 / 100 = 5 ms,
            // while 100 px away gives about 50 ms.
            int sliceSize = (int)(
                (orientation == Orientation.Vertical
                    ? viewSize.Height
                    : viewSize.Width) * 0.4f);

            // Integer division runs before the cast: 500 / 5 gives 100, so baseLine is ln(100),
            // about 4.6.
            double baseLine = (double)(maxInterval / minInterval);
            baseLine = Math.Log(baseLine);

            // A zero-sized view gives a zero slice and an infinite or NaN factor here. Abs also
            // makes the result depend only on the distance, not on its sign.
            double offsetFactor = (double)distanceFromOrigin / (double)sliceSize;

            offsetFactor = Math.Abs(offsetFactor * baseLine);

            // The interval falls off exponentially with distance, from 500 ms at distance zero. It
            // is clamped to at least 1 ms because far drags make the quotient round down to zero.
            return Math.Max((int)(maxInterval / Math.Pow(Math.E, offsetFactor)), 1);
        }

        /// <summary>
        /// Reports whether the pointer lies outside the gutter-reduced bounds along the given
        /// orientation. It also returns how far outside it is and which way to scroll. The distance
        /// stays 0, and the result false, while the pointer is inside.
        /// </summary>
        internal bool NeedsDragScroll(Orientation orientation, SelectableItem pivotItem, Point clientPos, Rectangle cellAreaBounds, out int distance, out ArrowDirection direction, int gutter = DragScrollGutter)
        {
            distance = 0;
            direction = ArrowDirection.Right;

            // Add a gutter so the size of the bounds is smaller than 
            // the real size.
            //
            cellAreaBounds.Inflate(gutter * -1, gutter * -1);

            if (pivotItem != null)
            {
                DataItemType itemType = pivotItem.ItemType;

                // A column drag never scrolls vertically and a row drag never scrolls
                // horizontally. Cells and a null item may scroll either way.
                if (orientation == Orientation.Vertical)
                {
                    if (itemType == DataItemType.Column)
                        return false;
                }
                else
                {
                    if (itemType == DataItemType.Row)
                        return false;
                }
            }

            switch (orientation)
            {
                case Orientation.Horizontal:

                    if (clientPos.X < cellAreaBounds.Left)
                    {
                        distance = cellAreaBounds.Left - clientPos.X;
                        direction = ArrowDirection.Left;
                    }
                    else if (clientPos.X > cellAreaBounds.Right)
                    {
                        distance = clientPos.X - cellAreaBounds.Right;
                        direction = ArrowDirection.Right;
                    }

                    break;

                case System.Windows.Forms.Orientation.Vertical:

                    if (clientPos.Y < cellAreaBounds.Top)
                    {
                        distance = cellAreaBounds.Top - clientPos.Y;
                        direction = ArrowDirection.Up;
                    }
                    else if (clientPos.Y > cellAreaBounds.Bottom)
                    {
                        distance = clientPos.Y - cellAreaBounds.Bottom;
                        direction = ArrowDirection.Down;
                    }

                    break;
            }

            return distance > 0;
        }

        internal void OnDataSourceChanging(DataSourceChangeType change)
        {
            this.ClearSilently();
        }

        #endregion Internal Methods
    }

    /// <summary>
    /// The base class for collections of selected data items.
    /// </summary>
    public abstract class SelectedDataItemCollection<T> : SubObjectBase
    {
        #region Private Vars

        private PivotGridData data;
        private Dictionary<string, T> table;
        private bool changing = false;

        #endregion Private Vars

        #region Ctors

        internal SelectedDataItemCollection(PivotGridData data, Dictionary<string, T> table = null)
        {
            this.data = data;
            this.table = table;
        }

        #endregion Ctors

        #region Internal Methods

        internal bool IsChanging { get { return this.changing; } }

        internal virtual PivotGridData Data { get { return this.data; } }

        internal abstract DataItemType ItemType { get; }

        internal abstract SelectedDataItemCollection<T> Clone(bool cloneTable = true);

        internal abstract T CloneItem(T value);

        internal Dictionary<string, T> Table
        {
            get
            {
                if (this.table == null)
                    this.table = new Dictionary<string, T>();

                return this.table;
            }
        }
        
        internal bool ContainsKey(string key)
        { 
            return this.table != null && this.table.ContainsKey(key); 
        }
        #endregion Internal Methods

        #region Public Interface

        /// <summary>
        /// Gets the number of selected items
        /// </summary>
        public int Count
        {
            get { return this.table != null ? this.table.Count : 0; }
        }

        /// <summary>
        /// The changing flag is set before the duplicate check, so VerifyCanModify blocks other
        /// edits even during a no-op. finally resets it on every path. clearExisting is not used
        /// here.
        /// </summary>
        internal void Add(string key, T value, bool clearExisting = true, bool updateSortedList = true)
        {
            try
            {
                this.changing = true;

                // No need to add if already there.
                //
                if (this.Table.ContainsKey(key))
                    return;

                // Writes to the field directly, which is safe because the Table getter above has
                // just created it.
                this.table.Add(key, value);

                if (updateSortedList)
                    this.NotifyPropChange(this.PropId);
            }
            finally
            {
                this.changing = false;
            }
        }

        /// <summary>
        /// Unlike Add, this reads the table field without creating it, so it assumes the collection
        /// has held items before.
        /// </summary>
        internal void Remove(string key, bool fireChanged)
        {
            try
            {
                this.changing = true;

                // No need to remove an already removed element.
                //
                if (!this.table.ContainsKey(key))
                    return;

                this.table.Remove(key);

                if (fireChanged)
                    this.NotifyPropChange(this.PropId);
            }
            finally
            {
                this.changing = false;
            }
        }

        /// <summary>
        /// Clears the collection
        /// </summary>
        public void Clear()
        {
            this.ClearHelper(true);
        }

        /// <summary>
        /// Notifies only if items were actually removed, so clearing an empty collection is silent.
        /// </summary>
        internal void ClearHelper(bool notify)
        {
            try
            {
                this.changing = true;

                if (this.table != null)
                {
                    bool rmv = this.table.Count > 0;
                    this.table.Clear();

                    if (rmv && notify)
                        this.NotifyPropChange(this.PropId);
                }
            }
            finally
            {
                this.changing = false;
            }
        }

        private PropertyIds PropId
        {
            get
            {
                switch (this.ItemType)
                {
                    case DataItemType.Row:
                        return PropertyIds.Rows;

                    case DataItemType.Column:
                        return PropertyIds.Columns;

                    default:
                        return PropertyIds.Cells;
                }
            }
        }

        /// <summary>
        /// Returns a new list sorted by the derived type's Comparer. An empty collection yields an
        /// empty list, never null.
        /// </summary>
        internal List<T> SortedList
        {
            get
            {
                List<T> list = new List<T>();

                if (this.Count == 0)
                    return list;

                list = new List<T>(this.table.Values);

                list.Sort(this.Comparer);

                return list;
            }
        }

        #endregion Public Interface

        #region CloneTable

        /// <summary>
        /// Deep-copies entries through CloneItem, so the clone and the source never share mutable
        /// items.
        /// </summary>
        internal Dictionary<string, T> CloneTable()
        {
            Dictionary<string, T> table = new Dictionary<string, T>();

            foreach(var kvp in this.Table)
            {
                table.Add(kvp.Key, this.CloneItem(kvp.Value));
            }

            return table;
        }

        #endregion CloneTable

        #region CopyFrom

        /// <summary>
        /// Replaces the table with a copy of the source table and raises no notification. The
        /// caller raises notifications itself.
        /// </summary>
        internal void InitializeFrom(SelectedDataItemCollection<T> source)
        {
            this.table = source.CloneTable();
        }

        #endregion CopyFrom

        #region IntComparer Class
        internal class IntComparer : System.Collections.Generic.IComparer<int>
        {
            #region IComparer<int> Members
            int IComparer<int>.Compare(int x, int y)
            {
                return x.CompareTo(y);
            }
            #endregion IComparer<int> Members
        }
        #endregion IntComparer Class

        protected abstract IComparer<T> Comparer { get; }
    }
}
