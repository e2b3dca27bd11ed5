/*
 * Holds the grid's selected columns, rows and cells as keyed tables of indexes: a plain int for
 * columns and rows, and a row/column int pair for cells. Each base collection enumerates the live
 * grid items for its stored indexes in SortedList order and skips indexes that no longer fall
 * inside the data. The owner-bound subclasses take their data from the owning Selection and never
 * edit themselves to select or deselect. Instead they clone the table (emptied when clearExisting
 * is set), change the clone, and pass it to the owner's ProcessSelectionChange together with a
 * selection change type and the UIAction that caused it.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using Infragistics.Win.UltraWinPivotGrid.Internal;
using System.Collections;
using Infragistics.Win.UltraWinPivotGrid.Data;
using Infragistics.Olap;
using Infragistics.Win.UIActionNotification;

namespace Infragistics.Win.UltraWinPivotGrid
{
    /// <summary>
    /// Represents a collection of Columns in a <see cref="Selection"/> object.
    /// </summary>
    public class SelectedColumnsCollectionBase : SelectedDataItemCollection<int>, IEnumerable<PivotGridColumn>
    {
        /// <summary>
        /// The table is optional; a clone passes its copied table here, while owner-bound
        /// subclasses pass null data and override Data instead.
        /// </summary>
        internal SelectedColumnsCollectionBase(PivotGridData data
            , Dictionary<string, int> table = null
            )
            : base(data, table)
        { }

        internal override DataItemType ItemType
        {
            get
            {
                return DataItemType.Column;
            }
        }

        /// <summary>
        /// Returns the value itself; copying an int needs nothing more.
        /// </summary>
        internal override int CloneItem(int value)
        {
            return value; // int is a value type
        }

        /// <summary>
        /// With cloneTable false the clone starts with no entries, which is how clearExisting
        /// selections begin from empty. The Tag is carried over either way.
        /// </summary>
        internal override SelectedDataItemCollection<int> Clone(bool cloneTable = true)
        {
            Dictionary<string, int> otherTable = cloneTable ? this.CloneTable() : null;

            return new SelectedColumnsCollectionBase(this.Data, otherTable) { Tag = this.tagValue };
        }

        /// <summary>
        /// Stops at once when there are no entries. When SortedList is null, the iterator ends
        /// without yielding anything.
        /// </summary>
        IEnumerator<PivotGridColumn> IEnumerable<PivotGridColumn>.GetEnumerator()
        {
            List<int> list = this.SortedList;
            if (list != null)
            {
                if (list.Count == 0)
                {
                    yield break;
                }

                PivotGridData data = this.Data;
                int columnCount = data.Columns.Count;
                foreach (int columnIndex in list)
                {
                    // An index outside 0..Count-1 is skipped rather than throwing, so a selection
                    // that refers to a column that was removed from the data yields fewer items
                    // instead of failing.
                    if ((columnIndex >= 0) && (columnIndex < columnCount))
                    {
                        // Don't add columns that don't currently exist (e.g. in exception cases).
                        yield return data.Columns[columnIndex, true];
                    }
                }
            }
        }

        System.Collections.IEnumerator System.Collections.IEnumerable.GetEnumerator()
        {
            return ((IEnumerable<PivotGridColumn>)this).GetEnumerator();
        }

        /// <summary>
        /// A new comparer is created on each read; it orders the integer indexes that SortedList is
        /// built from.
        /// </summary>
        protected override IComparer<int> Comparer
        {
            get { return new IntComparer(); }
        }

    }

    /// <summary>
    /// Represents a collection of Rows in a <see cref="Selection"/> object.
    /// </summary>
    public class SelectedRowsCollectionBase : SelectedDataItemCollection<int>, IEnumerable<PivotGridRow>
    {
        /// <summary>
        /// Mirrors the column collection but resolves indexes against data.Rows.
        /// </summary>
        internal SelectedRowsCollectionBase(PivotGridData data
            , Dictionary<string, int> table = null
            )
            : base(data, table)
        { }

        internal override DataItemType ItemType
        {
            get
            {
                return DataItemType.Row;
            }
        }

        /// <summary>
        /// Rows whose index is outside the current row count are skipped, the same as for columns.
        /// </summary>
        IEnumerator<PivotGridRow> IEnumerable<PivotGridRow>.GetEnumerator()
        {
            List<int> list = this.SortedList;
            if (list != null)
            {
                if (list.Count == 0)
                {
                    yield break;
                }

                PivotGridData data = this.Data;
                int rowCount = data.Rows.Count;
                foreach (int rowIndex in list)
                {
                    if ((rowIndex >= 0) && (rowIndex < rowCount))
                    {
                        // Don't add rows that don't currently exist (e.g. in exception cases).
                        yield return data.Rows[rowIndex, true];
                    }
                }
            }
        }

        System.Collections.IEnumerator System.Collections.IEnumerable.GetEnumerator()
        {
            return ((IEnumerable<PivotGridRow>)this).GetEnumerator();
        }

        protected override IComparer<int> Comparer
        {
            get { return new IntComparer(); }
        }

        internal override int CloneItem(int value)
        {
            return value; // int is a value type
        }

        /// <summary>
        /// The clone keeps Data and Tag, and copies the table only when cloneTable is true.
        /// </summary>
        internal override SelectedDataItemCollection<int> Clone(bool cloneTable = true)
        {
            Dictionary<string, int> otherTable = cloneTable ? this.CloneTable() : null;

            return new SelectedRowsCollectionBase(this.Data, otherTable) { Tag = this.tagValue };
        }
    }

    /// <summary>
    /// Stores selected cells as two-element arrays in the form [rowIndex, columnIndex], keyed by
    /// the string from Selection.BuildCellKey.
    /// </summary>
    public class SelectedCellsCollectionBase : SelectedDataItemCollection<int[]>, IEnumerable<PivotGridCell>
    {
        internal SelectedCellsCollectionBase(PivotGridData data
            , Dictionary<string, int[]> table = null
            )
            : base(data, table)
        { }

        internal override DataItemType ItemType
        {
            get
            {
                return DataItemType.Cell;
            }
        }

        IEnumerator<PivotGridCell> IEnumerable<PivotGridCell>.GetEnumerator()
        {
            List<int[]> list = this.SortedList;
            if (list != null)
            {
                if (list.Count == 0)
                {
                    yield break;
                }

                // One SimpleCell is reused and re-initialized for each pair, so the loop does not
                // allocate a cell object per entry just to validate it.
                PivotGridCell.SimpleCell cell = new PivotGridCell.SimpleCell(0, 0);
                PivotGridData data = this.Data;
                foreach (int[] indexes in list)
                {
                    cell.Initialize(indexes[0], indexes[1]);
                    // IsCellValid is checked before the row and cell indexers are used, so pairs
                    // that point outside the current data produce null and are left out.
                    PivotGridCell pivotCell = data.IsCellValid(cell) ? 
                        data.Rows[cell.Row, true].Cells[cell.Column, true] : 
                        null;
                    if (pivotCell != null)
                    {
                        yield return pivotCell;
                    }
                }
            }
        }

        System.Collections.IEnumerator System.Collections.IEnumerable.GetEnumerator()
        {
            return ((IEnumerable<PivotGridCell>)this).GetEnumerator();
        }

        protected override IComparer<int[]> Comparer
        {
            get { return new SimpleCellComparer(); }
        }

        /// <summary>
        /// Returns the same array instance rather than a copy, so a clone and its source share pair
        /// arrays. Those arrays must not be changed in place.
        /// </summary>
        internal override int[] CloneItem(int[] item)
        {
            return item;    // int[] is a ref type
        }

        internal override SelectedDataItemCollection<int[]> Clone(bool cloneTable = true)
        {
            Dictionary<string, int[]> otherTable = cloneTable ? this.CloneTable() : null;

            return new SelectedCellsCollectionBase(this.Data, otherTable) { Tag = this.tagValue };
        }

        /// <summary>
        /// Orders cell pairs by row first and then by column. For example, [1,5] comes before [2,0]
        /// because row 1 &lt; 2, and [2,3] comes before [2,7] because the rows tie and 3 &lt; 7.
        /// </summary>
        internal class SimpleCellComparer : IComparer<int[]>
        {
            public int Compare(int[] x, int[] y)
            {
                // A null on either side counts as equal, so null entries do not break a sort.
                if ((x == null) || (y == null))
                {
                    return 0;
                }

                if (x[0] < y[0])
                {
                    return -1;
                }
                if (x[0] > y[0])
                {
                    return 1;
                }

                if (x[1] < y[1])
                {
                    return -1;
                }

                return 1;
            }
        }
    }

    /// <summary>
    /// Represents a collection of Columns in a <see cref="Selection"/> object.
    /// </summary>
    public class SelectedColumnsCollection : SelectedColumnsCollectionBase
    {
        /// <summary>
        /// The Selection this collection belongs to; it supplies Data and receives every proposed
        /// change.
        /// </summary>
        private Selection owner;
        /// <summary>
        /// Passes null data to the base because the Data override below always reads it from the
        /// owner.
        /// </summary>
        internal SelectedColumnsCollection(Selection owner) : base(null)
        {
            this.owner = owner;
        }

        /// <summary>
        /// Resolved through the owner on every access, so it follows whatever data the Selection
        /// currently has.
        /// </summary>
        internal override PivotGridData Data
        {
            get { return this.owner.Data; }
        }

        /// <summary>
        /// Selects the specified column
        /// </summary>
        /// <param name="column">The PivotGridColumn to add to the SelectedColumnsCollection</param>
        /// <param name="clearExisting">Specifies whether to clear any existing selected columns prior to addition</param>
        public void Add(PivotGridColumn column, bool clearExisting = false)
        {
            this.Add(column.Index, default(UIAction), clearExisting);
        }

        /// <summary>
        /// The key is the decimal text of the index, so column 3 is stored under "3".
        /// </summary>
        internal void Add(int columnIndex, UIAction action, bool clearExisting = false)
        {
            Dictionary<string, int> table = this.Table;
            string key = columnIndex.ToString();
            // An existing entry is dropped from this live collection without a change
            // notification, so the clone made next does not already hold the key when it is added
            // again.
            if (this.ContainsKey(key))
            {
                base.Remove(key, fireChanged: false);
            }

            // Passing !clearExisting means the clone keeps current selections only when they are
            // not being cleared.
            SelectedColumnsCollectionBase clone = this.Clone(!clearExisting) as SelectedColumnsCollectionBase;
            clone.Add(key, columnIndex, clearExisting, updateSortedList: true);
            // The clone is handed to the owner rather than copied back here; the change type and
            // the clearExisting flag travel with it.
            this.owner.ProcessSelectionChange(SelectionChangeType.ColumnSelected, clone, clearExisting, action);
        }

        public void AddRange(IEnumerable<PivotGridColumn> columns, bool clearExisting)
        {
            AddRange(columns, clearExisting, default(UIAction));
        }

        /// <summary>
        /// A null sequence throws, null elements are skipped, and the remaining columns are reduced
        /// to their indexes before the shared index overload is called.
        /// </summary>
        internal void AddRange(IEnumerable<PivotGridColumn> columns, bool clearExisting, UIAction action)
        {
            if (columns == null)
            {
                throw new ArgumentNullException("columns");
            }

            List<int> indexes = new List<int>();
            foreach (var column in columns)
            {
                if (column != null)
                {
                    indexes.Add(column.Index);
                }
            }

            this.AddRange(indexes, clearExisting, action);
        }

        /// <summary>
        /// Adds all indexes to one clone and reports a single ColumnSelected change for the whole
        /// batch rather than one change per column.
        /// </summary>
        internal void AddRange(
            IEnumerable<int> columnIndexes, 
            bool clearExisting, 
            UIAction action)
        {
            SelectedColumnsCollectionBase clone = this.Clone(!clearExisting) as SelectedColumnsCollectionBase;
            foreach (int columnIndex in columnIndexes)
            {
                string key = columnIndex.ToString();
                // Skips indexes already present, whether they were selected before or repeated in
                // the input. For example, with {2} selected, the input [2,5,5] leaves the clone
                // holding {2,5}.
                if (!clone.ContainsKey(key))
                {
                    // The sorted list is not updated for each added item.
                    clone.Add(key, columnIndex,
                        updateSortedList: false,
                        clearExisting: false);
                }
            }

            this.owner.ProcessSelectionChange(SelectionChangeType.ColumnSelected, clone, clearExisting, action);
        }
        
        /// <summary>
        /// Deselects the specified column
        /// </summary>
        /// <param name="column">The PivotGridColumn to remove from the SelectedColumnsCollection</param>
        public void Remove(PivotGridColumn column)
        {
            this.Remove(column.Index, default(UIAction));
        }

        /// <summary>
        /// A column that is not selected returns early, so no deselection change reaches the owner.
        /// </summary>
        internal void Remove(int columnIndex, UIAction action)
        {
            Dictionary<string, int> table = this.Table;
            string key = columnIndex.ToString();
            if (!this.ContainsKey(key))
            {
                return;
            }

            // A full copy is needed here because only the one key is removed and all other
            // selections must remain.
            SelectedColumnsCollectionBase clone = this.Clone(true) as SelectedColumnsCollectionBase;
            clone.Remove(key, fireChanged: false);
            this.owner.ProcessSelectionChange(SelectionChangeType.ColumnDeselected, clone, false, action);
        }
    }

    /// <summary>
    /// Represents a collection of Rows in a <see cref="Selection"/> object.
    /// </summary>
    public class SelectedRowsCollection : SelectedRowsCollectionBase
    {
        /// <summary>
        /// The owning Selection; it provides Data and handles each row selection change.
        /// </summary>
        private Selection owner;
        internal SelectedRowsCollection(Selection owner) : base(null)
        {
            this.owner = owner;
        }

        internal override PivotGridData Data
        {
            get { return this.owner.Data; }
        }

        /// <summary>
        /// Selects the specified row
        /// </summary>
        /// <param name="row">The PivotGridRow to add to the SelectedRowsCollection</param>
        public void Add(PivotGridRow row, bool clearExisting = false)
        {
            this.Add(row.Index, default(UIAction), clearExisting);
        }

        /// <summary>
        /// Same flow as the column Add: the index text becomes the key, any existing entry is
        /// removed quietly, and the clone goes to the owner as RowSelected.
        /// </summary>
        internal void Add(int rowIndex, UIAction action, bool clearExisting = false)
        {
            Dictionary<string, int> table = this.Table;
            string key = rowIndex.ToString();
            if (this.ContainsKey(key))
            {
                base.Remove(key, fireChanged: false);
            }

            SelectedRowsCollectionBase clone = this.Clone(!clearExisting) as SelectedRowsCollectionBase;
            clone.Add(key, rowIndex, clearExisting, updateSortedList: true);
            this.owner.ProcessSelectionChange(SelectionChangeType.RowSelected, clone, clearExisting, action);
        }

        public void AddRange(IEnumerable<PivotGridRow> rows, bool clearExisting)
        {
            AddRange(rows, clearExisting, default(UIAction));
        }

        internal void AddRange(IEnumerable<PivotGridRow> rows, bool clearExisting, UIAction action)
        {
            if (rows == null)
            {
                throw new ArgumentNullException("rows");
            }

            List<int> indexes = new List<int>();
            foreach (var row in rows)
            {
                if (row != null)
                {
                    indexes.Add(row.Index);
                }
            }

            this.AddRange(indexes, clearExisting, action);
        }

        /// <summary>
        /// Batches every row index into one clone, skipping keys already present, and reports one
        /// RowSelected change.
        /// </summary>
        internal void AddRange(
            IEnumerable<int> rowIndexes, 
            bool clearExisting,
            UIAction action)
        {
            SelectedRowsCollectionBase clone = this.Clone(!clearExisting) as SelectedRowsCollectionBase;
            foreach (int rowIndex in rowIndexes)
            {
                string key = rowIndex.ToString();
                if (!clone.ContainsKey(key))
                {
                    clone.Add(key, rowIndex,
                        updateSortedList: false,
                        clearExisting: false);
                }
            }

            this.owner.ProcessSelectionChange(SelectionChangeType.RowSelected, clone, clearExisting, action);
        }

        /// <summary>
        /// Deselects the specified row
        /// </summary>
        /// <param name="row">The PivotGridRow to remove from the SelectedRowsCollection</param>
        public void Remove(PivotGridRow row)
        {
            this.Remove(row.Index, default(UIAction));
        }

        /// <summary>
        /// Returns without notifying the owner when the row is not selected; otherwise it reports
        /// RowDeselected with clearExisting false.
        /// </summary>
        internal void Remove(int rowIndex, UIAction action)
        {
            Dictionary<string, int> table = this.Table;
            string key = rowIndex.ToString();
            if (!this.ContainsKey(key))
            {
                return;
            }

            SelectedRowsCollectionBase clone = this.Clone(true) as SelectedRowsCollectionBase;
            clone.Remove(key, fireChanged: false);
            this.owner.ProcessSelectionChange(SelectionChangeType.RowDeselected, clone, false, action);
        }
    }

    /// <summary>
    /// Owner-bound cell selection. Row and column indexes are combined into one key with
    /// Selection.BuildCellKey, and the value stored is the [row, column] pair.
    /// </summary>
    public class SelectedCellsCollection : SelectedCellsCollectionBase
    {
        private Selection owner;
        internal SelectedCellsCollection(Selection owner) : base(null)
        {
            this.owner = owner;
        }

        internal override PivotGridData Data
        {
            get { return this.owner.Data; }
        }

        public void Add(PivotGridCell cell, bool clearExisting = false)
        {
            this.Add(cell.Row.Index, cell.Column.Index, default(UIAction), clearExisting);
        }

        /// <summary>
        /// Follows the same remove-then-clone flow as rows and columns, with each cell kept as a
        /// new two-element array.
        /// </summary>
        internal void Add(int rowIndex, int columnIndex, UIAction action, bool clearExisting = false)
        {
            Dictionary<string, int[]> table = this.Table;
            string key = Selection.BuildCellKey(rowIndex, columnIndex);

            if (this.ContainsKey(key))
            {
                base.Remove(key, fireChanged: false);
            }

            SelectedCellsCollectionBase clone = this.Clone(!clearExisting) as SelectedCellsCollectionBase;
            // Unlike the row and column Add paths, clearExisting is passed to the clone as false
            // and the sorted list is not updated. Clearing here comes only from cloning an empty
            // table.
            clone.Add(key, new int[] { rowIndex, columnIndex }, 
                clearExisting: false,
                updateSortedList: false);
            this.owner.ProcessSelectionChange(SelectionChangeType.CellSelected, clone, clearExisting, action);
        }

        public void AddRange(IEnumerable<PivotGridCell> cells, bool clearExisting)
        {
            this.AddRange(cells, clearExisting, default(UIAction));
        }

        internal void AddRange(IEnumerable<PivotGridCell> cells, bool clearExisting, UIAction action)
        {
            if (cells == null)
            {
                throw new ArgumentNullException("cells");
            }

            List<int[]> cellIndexes = new List<int[]>();

            foreach (PivotGridCell cell in cells)
            {
                if (cell != null)
                {
                    int[] pair = new int[] { cell.Row.Index, cell.Column.Index };

                    cellIndexes.Add(pair);
                }
            }

            this.AddRange(cellIndexes, clearExisting, action);
        }

        /// <summary>
        /// Each pair must have at least two elements, read as [row, column]. The pair array itself
        /// is stored in the clone, not a copy of it.
        /// </summary>
        internal void AddRange(IEnumerable<int[]> cellIndexes, bool clearExisting, UIAction action)
        {
            SelectedCellsCollectionBase clone = this.Clone(!clearExisting) as SelectedCellsCollectionBase;
            foreach (int[] rowColPair in cellIndexes)
            {
                // Duplicate keys are ignored the same way as in the row and column batches.
                string key = Selection.BuildCellKey(rowColPair[0], rowColPair[1]);

                if (!clone.ContainsKey(key))
                {
                    clone.Add(key, rowColPair,
                        clearExisting: false,
                        updateSortedList: false);
                }
            }

            this.owner.ProcessSelectionChange(SelectionChangeType.CellSelected, clone, clearExisting, action);
        }

        public void Remove(PivotGridCell cell)
        {
            this.Remove(cell.Row.Index, cell.Column.Index, default(UIAction));
        }

        /// <summary>
        /// When the cell is not selected, nothing is reported; otherwise a full clone minus this
        /// key is sent as CellDeselected.
        /// </summary>
        internal void Remove(int rowIndex, int columnIndex, UIAction action)
        {
            Dictionary<string, int[]> table = this.Table;
            string key = Selection.BuildCellKey(rowIndex, columnIndex);

            if (!this.ContainsKey(key))
            {
                return;
            }

            SelectedCellsCollectionBase clone = this.Clone(true) as SelectedCellsCollectionBase;
            clone.Remove(key, fireChanged: false);
            this.owner.ProcessSelectionChange(SelectionChangeType.CellDeselected, clone, false, action);
        }
    }
}
