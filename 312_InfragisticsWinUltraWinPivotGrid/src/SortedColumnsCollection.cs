/*
 * Keeps the grid's column sort descriptors: each column key maps to its position in the sort order
 * and its ListSortDirection. The base class holds the table, keeps positions contiguous from 0
 * after removals, and can clone itself, copy from another instance, and yield the columns in
 * position order. SortedColumnsCollection is the public front. Every public change goes through a
 * modified clone, which is offered to handlers in a ColumnSorting event and copied into this
 * instance only if no handler cancels. Around a data source change, the descriptors are saved by
 * key with the data version and then re-applied to the matching column indexes once the version
 * changes.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using Infragistics.Win.UltraWinPivotGrid.Internal;
using Infragistics.Win.UltraWinPivotGrid.Data;
using System.ComponentModel;
using Infragistics.Olap;

namespace Infragistics.Win.UltraWinPivotGrid
{
    // I split this into a base/derived class so that we can support the clone while
    // still returning a PivotGridColumns with the cloned collection so the sortdescriptor
    // of the columns doesn't unexpectedly change. i.e. we wanted to encapsulate a list.
    //
    public class SortedColumnsCollectionBase : Shared.SubObjectBase, IEnumerable<PivotGridColumn>
    {
        /// <summary>
        /// Used to build column keys and to resolve keys back to column objects.
        /// </summary>
        protected UltraPivotGrid control;

        /// <summary>
        /// Maps a column key from PivotGridAxisItemBase.GetKey to a tuple of (position in the sort
        /// order, direction).
        /// </summary>
        private Dictionary<string, Tuple<int, ListSortDirection>> table;

        /// <summary>
        /// The first item of each tuple in the list is used as the column index for building its
        /// key, and the tuple is then stored unchanged.
        /// </summary>
        internal SortedColumnsCollectionBase(UltraPivotGrid control, List<Tuple<int, ListSortDirection>> list)
        {
            this.control = control;

            this.table = new Dictionary<string, Tuple<int, ListSortDirection>>();

            if (list != null)
            {
                for (int i = 0, count = list.Count; i < count; i++)
                {
                    Tuple<int, ListSortDirection> descriptor = list[i];
                    string key = PivotGridAxisItemBase.GetKey(control, AxisType.Columns, descriptor.Item1);

                    // When a key repeats, the earlier entry is kept and the later one is ignored.
                    if (!this.table.ContainsKey(key))
                    {
                        this.table.Add(key, descriptor);
                    } 
                }
            }
        }

        /// <summary>
        /// Returns 0 when the table is null, which lets other members use Count == 0 as their
        /// guard.
        /// </summary>
        public int Count
        {
            get
            {
                if (null != this.table)
                {
                    return this.table.Count;
                }

                return 0;
            }
        }

        /// <summary>
        /// Re-adding a column moves it to the last position. For example, with {A:(0,Asc),
        /// B:(1,Desc)}, Add(A, Desc) removes A, reorders to {B:(0)}, then adds A at position 1.
        /// </summary>
        internal void Add(int columnIndex, ListSortDirection direction, bool reorder = true)
        {


            string key = PivotGridAxisItemBase.GetKey(this.control, AxisType.Columns, columnIndex);
            if (this.table == null)
            {
                this.table = new Dictionary<string, Tuple<int, ListSortDirection>>();
            }
            else if (this.table.ContainsKey(key))
            {
                // re-add it
                this.table.Remove(key);
            }

            // Compacting first keeps positions in the range 0..Count-1, so the new entry's
            // position of Count does not collide with an existing one.
            if (reorder)
                this.Reorder();

            this.table.Add(key, new Tuple<int, ListSortDirection>(this.Count, direction));
        }

        /// <summary>
        /// Returns false and changes nothing when the column has no descriptor.
        /// </summary>
        internal bool Remove(int columnIndex)
        {

            string key = PivotGridAxisItemBase.GetKey(this.control, AxisType.Columns, columnIndex);

            if (this.table != null && this.table.ContainsKey(key))
            {
                this.table.Remove(key);
                // Closes the gap the removal left. For example, {A:0, B:1, C:2} with B removed
                // becomes {A:0, C:1}.
                this.Reorder();
                return true;
            }

            return false;
        }

        /// <summary>
        /// Rebuilds the table from GetSortedList, giving positions 0, 1, 2 and so on in the
        /// existing order and keeping each direction.
        /// </summary>
        private void Reorder()
        {
            if(this.table == null)
                return;

            // re-add all the indices sorted in their index order
            var list = this.GetSortedList();

            var columns = this.control.Columns;

            this.table.Clear();

            for (int i = 0, count = list.Count; i < count; i++)
            {
                Tuple<string, ListSortDirection> info = list[i];
                this.table.Add(info.Item1, new Tuple<int, ListSortDirection>(i, info.Item2));
            }
        }

        /// <summary>
        /// Specifies if the specified column is the collection.
        /// </summary>
        /// <param name="column"></param>
        public bool Contains(PivotGridColumn column)
        {
            // A null column throws; otherwise membership is checked by the column's key, not by
            // its reference.
            if (column == null)
                throw new ArgumentNullException("column");

            return this.IndexOf(column.Key) >= 0;
        }

        /// <summary>
        /// Empties the table without any event or property notification.
        /// </summary>
        internal void ClearSilently()
        {
            if (null != this.table)
                this.table.Clear();
        }

        /// <summary>
        /// Returns the column's position in the sort order, or -1 when it is not sorted.
        /// </summary>
        public int IndexOf(PivotGridColumn column)
        {
            if (column == null)
                throw new ArgumentNullException("column");

            return this.IndexOf(column.Key);
        }

        internal int IndexOf(string key)
        {
            ListSortDirection? _;
            return this.IndexOf(key, out _);
        }

        /// <summary>
        /// Returns both the position and the direction. The direction stays null whenever the
        /// result is -1.
        /// </summary>
        internal int IndexOf(string key, out ListSortDirection? sortDirection)
        {
            sortDirection = null;

            // Also covers a null table, because Count reports 0 in that case.
            if (this.Count == 0)
                return -1;

            Tuple<int, ListSortDirection> descriptor = null;
            if (this.table.TryGetValue(key, out descriptor))
            {
                sortDirection = descriptor.Item2;
                return descriptor.Item1;
            }

            return -1;
        }

        /// <summary>
        /// Returns an empty clone when clearExisting is true. Otherwise it first compacts this
        /// instance's positions, which changes this instance too, and then copies every entry into
        /// the clone.
        /// </summary>
        internal SortedColumnsCollectionBase Clone(bool clearExisting)
        {
            SortedColumnsCollectionBase clone = new SortedColumnsCollectionBase(this.control, null);

            if (!clearExisting && this.table != null)
            {
                this.Reorder();
                clone.table = new Dictionary<string, Tuple<int, ListSortDirection>>();

                // write the info into the clone's table
                foreach (var kvp in this.table)
                    clone.table.Add(kvp.Key, new Tuple<int, ListSortDirection>(kvp.Value.Item1, kvp.Value.Item2));
            }

            return clone;
        }

        /// <summary>
        /// Replaces this table's contents with the source's entries; the table is created with the
        /// source's count as its capacity if it does not exist yet.
        /// </summary>
        internal void InitializeFrom(SortedColumnsCollectionBase source)
        {
            if (this.table == null)
                this.table = new Dictionary<string, Tuple<int, ListSortDirection>>(source.Count);
            else
                this.table.Clear();

            if (source.table != null)
            {
                foreach (var kvp in source.table)
                {
                    this.table.Add(kvp.Key, new Tuple<int, ListSortDirection>(kvp.Value.Item1, kvp.Value.Item2));
                }
            }
        }

        /// <summary>
        /// Builds (key, position, direction) triples, orders them by position with Sorter, and
        /// returns (key, direction) pairs in that order. An empty collection gives an empty list.
        /// </summary>
        internal List<Tuple<string, ListSortDirection>> GetSortedList()
        {
            var list = new List<Tuple<string, ListSortDirection>>();

            if (this.Count == 0)
                return list;

            List<Tuple<string, int, ListSortDirection>> temp = new List<Tuple<string, int, ListSortDirection>>(this.table.Count);

            foreach (var kvp in this.table)
            {
                Tuple<string, int, ListSortDirection> descriptor = new Tuple<string, int, ListSortDirection>(kvp.Key, kvp.Value.Item1, kvp.Value.Item2);
                temp.Add(descriptor);
                temp.Sort(new Sorter());
            }

            foreach (var descriptor in temp)
            {
                list.Add(new Tuple<string, ListSortDirection>(descriptor.Item1, descriptor.Item3));
            }

            return list;
        }

        /// <summary>
        /// Compares only the position item; a null on either side counts as equal.
        /// </summary>
        private class Sorter : IComparer<Tuple<string, int, ListSortDirection>>
        {
            public int Compare(Tuple<string, int, ListSortDirection> x, Tuple<string, int, ListSortDirection> y)
            {
                if (x == null || y == null)
                    return 0;

                return x.Item2.CompareTo(y.Item2);
            }
        }

        /// <summary>
        /// Yields columns in sort position order, turning each key back into a current index
        /// through the Columns key lookup.
        /// </summary>
        IEnumerator<PivotGridColumn> IEnumerable<PivotGridColumn>.GetEnumerator()
        {
            if (this.Count == 0)
                yield break;

            var columns = this.control.Columns;
            var list = this.GetSortedList();
            foreach (var item in list)
            {
                int columnIndex = columns.KeyLookup[item.Item1];
                yield return columns[columnIndex, true];
            }
        }

        System.Collections.IEnumerator System.Collections.IEnumerable.GetEnumerator()
        {
            return ((IEnumerable<PivotGridColumn>)this).GetEnumerator();
        }
    }

    /// <summary>
    /// Represents the collection of columns being sorted by the <see cref="SortedColumnsCollection"/>.
    /// </summary>
    public class SortedColumnsCollection : SortedColumnsCollectionBase
    {
        /// <summary>
        /// Holds the descriptors saved before a data source change, or null when none are pending.
        /// </summary>
        private SortedColumnsCollection.Cache cache;

        internal SortedColumnsCollection(UltraPivotGrid control)
            : base(control, null)
        {

        }

        /// <summary>
        /// Adds a sort descriptor for the specified column.
        /// </summary>
        /// <param name="column"></param>
        /// <param name="direction"></param>
        /// <param name="clearExisting"></param>
        public void Add(PivotGridColumn column, ListSortDirection direction, bool clearExisting = true)
        {
            // clearExisting defaults to true, so a plain Add replaces any existing sort with this
            // single column.
            if (column == null)
                throw new ArgumentNullException("column");

            this.Sort(column.Index, direction, clearExisting);
        }

        /// <summary>
        /// Removes a sorting descriptor for the specified column.
        /// </summary>
        /// <param name="column"></param>
        public void Remove(PivotGridColumn column)
        {
            if (column == null)
                throw new ArgumentNullException("column");

            // A null direction in Sort means remove only, with existing descriptors kept.
            this.Sort(column.Index, null, false);
        }

        /// <summary>
        /// Goes through the same cancellable event path as other changes, using an empty collection
        /// as the proposed state.
        /// </summary>
        public void Clear()
        {
            var clone = new SortedColumnsCollectionBase(this.control, null);
            this.Sort(clone);
        }

        /// <summary>
        /// Works on a clone: it starts empty or as a copy, drops the column, then re-adds it with
        /// the given direction so it ends up last in the sort order.
        /// </summary>
        internal void Sort(int columnIndex, ListSortDirection? direction, bool clearExisting)
        {
            var clone = this.Clone(clearExisting);
            clone.Remove(columnIndex);

            if (direction.HasValue)
            {
                clone.Add(columnIndex, direction.Value);
            }

            this.Sort(clone);
        }

        /// <summary>
        /// Handlers see the proposed state in ColumnSorting and can cancel; when cancelled, this
        /// instance and the selection stay as they were.
        /// </summary>
        private void Sort(SortedColumnsCollectionBase clone)
        {
            ColumnSortingEventArgs e = new ColumnSortingEventArgs(clone);
            this.control.RaiseEvent(UltraPivotGridEventIds.ColumnSorting, e);

            if (!e.Cancel)
            {
                // throw away the current selection
                this.control.Selection.Clear();

                // The clone's entries are copied in before ColumnSorted is raised, so handlers of
                // that event and of the property change see the new sort.
                this.InitializeFrom(clone);

                ColumnSortedEventArgs ace = new ColumnSortedEventArgs(this.control);
                this.control.RaiseEvent(UltraPivotGridEventIds.ColumnSorted, ace);
                this.NotifyPropChange(PropertyIds.CollectionChanged);
            }
        }

        /// <summary>
        /// Saves the current descriptors by key in sort order, tagged with the control's current
        /// DataVersion. It does nothing if a cache already exists or nothing is sorted.
        /// </summary>
        internal void CacheColumns()
        {
            if (this.cache != null || this.Count == 0)
                return;

            var olapData = this.control.OlapData;
            var columnAxisName = olapData != null ? olapData.AxisNameFromType(AxisType.Columns) : null;

            // when we first initialize the data, we won't have a data view
            if (string.IsNullOrEmpty(columnAxisName))
                return;
            
            // The version saved here is compared later to decide whether the data has changed
            // since the save.
            this.cache = new Cache(this.control.DataVersion);

            var dataView = this.control.DataView;
            var list = this.GetSortedList();
            // Cached positions follow the sorted list, so the first sorted column is stored with
            // 0.
            for (int i = 0, count = list.Count; i < count; i++)
            {
                Tuple<string, ListSortDirection> item = list[i];

                if (!this.cache.ContainsKey(item.Item1))
                    this.cache.Add(item.Item1, new Tuple<int, ListSortDirection>(i, item.Item2));
            }
        }

        /// <summary>
        /// Re-applies saved descriptors once the data version differs from the saved one. When the
        /// versions still match, the cache is kept for a later call.
        /// </summary>
        internal void InitializeFromCache()
        {
            if (this.cache == null || this.cache.DataVersion == this.control.DataVersion) 
                return;

            // If no data view or data source is available, the cache is also kept, so it can be
            // re-applied after a later successful load.
            var dataView = this.control.DataView;

            // do nothing if the data source couldn't be loaded
            if (dataView == null || dataView.DataSource == null)
                return;

            // Nothing is raised here; only the table is rebuilt.
            this.ClearSilently();

            // Keys are resolved against the new data, so a column that moved keeps its descriptor
            // under its new index.
            var lookup = dataView.GetKeysAndIndices(AxisType.Columns);

            // iterate over the cached columns in sort order and re-add them to the table
            foreach (var kvp in this.cache)
            {
                string key = kvp.Key;
                int columnIndex = -1;

                // if the data doesn't have that column, skip it
                if (lookup.TryGetValue(key, out columnIndex))
                {
                    // we don't need to send notifications nor do we need to update
                    // the original coordinates as we're initializing the columns
                    // from the state prior to the cache
                    this.Add(columnIndex, kvp.Value.Item2, false);
                }
            }

            // The cache is dropped only after it has been applied, so it is used once.
            this.cache = null;
        }

        /// <summary>
        /// Called before the data source changes so the sort can be saved under the outgoing data
        /// version.
        /// </summary>
        internal void OnDataSourceChanging(DataSourceChangeType change)
        {
            this.CacheColumns();
        }

        internal void OnDataSourceChanged(DataSourceChangeType change)
        {
        }

        /// <summary>
        /// Toggles the direction: Descending gives Ascending, while Ascending or null gives
        /// Descending, so an unsorted column starts descending.
        /// </summary>
        public static ListSortDirection NextSortDirection(ListSortDirection? direction)
        {
            if (direction.HasValue && direction.Value == ListSortDirection.Descending)
                return ListSortDirection.Ascending;

            return ListSortDirection.Descending;
        }

        /// <summary>
        /// A key-to-(position, direction) dictionary that also records the DataVersion current when
        /// it was filled.
        /// </summary>
        private class Cache : Dictionary<string, Tuple<int, ListSortDirection>>
        {
            public Cache(int dataVersion)
            {
                this.DataVersion = dataVersion;
            }

            public int DataVersion { get; private set; }
        }
    }
}
