/*
 * Keeps a full list of named items and a derived list of those that pass MeetsFilterCriteria, and
 * exposes the derived one to data binding. Every IBindingList, IList and ICollection member
 * forwards to the filtered list. The public Count, Add, Insert, Sort and the public GetEnumerator
 * work on the full list. A version counter marks the filtered list as stale: Add, Insert,
 * RefreshFilters and changes raised by the filtered list bump it, and the next read of
 * FilteredList rebuilds the list from the full list. Subclasses override MeetsFilterCriteria and
 * call RefreshFilters when their criteria change.
 */
namespace SamplesBrowser
{
    using System;
    using System.Collections.Generic;
    using System.ComponentModel;
    using System.Collections;
    using Infragistics.Documents.Excel;
    using System.Linq;
    using Infragistics.Win.UltraWinGrid;


    public class FilterableBindingList<T> : IBindingList, IList, ICollection, IEnumerable, IDisposable
        where T : class, FeatureSampleData.INamedItem
    {
        private FeatureSampleData.KeyedBindingList<T> fullList = null;
        protected FeatureSampleData.KeyedBindingList<T> filteredList = null;
        /// <summary>
        /// The two counters start one apart, so the first read of FilteredList rebuilds.
        /// doNotBumpFilteredListVersion suppresses bumps while a rebuild is running.
        /// </summary>
        private int filteredListVersion = int.MinValue + 1;
        private int lastVerifiedFilteredListVersion = int.MinValue;
        private bool doNotBumpFilteredListVersion = false;

        /// <summary>
        /// Creates the filtered list and subscribes to its ListChanged on first use, then verifies
        /// it on every read, so callers see a list that matches the current version.
        /// </summary>
        private FeatureSampleData.KeyedBindingList<T> FilteredList
        {
            get
            {
                if (this.filteredList == null)
                {
                    this.filteredList = new FeatureSampleData.KeyedBindingList<T>();
                    this.filteredList.ListChanged += new ListChangedEventHandler(filteredList_ListChanged);
                }
                this.VerifyFilteredList();
                return this.filteredList;
            }
        }

        public FeatureSampleData.KeyedBindingList<T> FullList
        {
            get
            {
                if (this.fullList == null)
                {
                    this.fullList = new FeatureSampleData.KeyedBindingList<T>();
                }
                return this.fullList;
            }
        }

        internal IBindingList IBindingListInternal
        {
            get
            {
                return this.FilteredList;
            }
        }

        public int Count
        {
            get
            {
                return this.FullList.Count;
            }
        }

        /// <summary>
        /// Number of items that passed the filter, as opposed to Count, which counts the full list.
        /// </summary>
        public int FilteredInCount
        {
            get
            {
                return this.IBindingListInternal.Count;
            }
        }

        protected void BumpFilteredListVersion()
        {
            if (this.doNotBumpFilteredListVersion)
                return;

            // Wraps from int.MaxValue to int.MinValue instead of overflowing. Only inequality with
            // the last verified value is tested, so no ordering of versions is assumed.
            if (this.filteredListVersion < int.MaxValue)
                this.filteredListVersion++;
            else
                this.filteredListVersion = int.MinValue;
        }

        private void VerifyFilteredList()
        {
            if (this.lastVerifiedFilteredListVersion == this.filteredListVersion)
                return;

            // The version is recorded before rebuilding because the FilteredList getter used below
            // calls this method again. With the versions already equal, that nested call returns
            // at once instead of recursing.
            this.lastVerifiedFilteredListVersion = this.filteredListVersion;

            bool doNotBumpFilteredListVersion = this.doNotBumpFilteredListVersion;
            this.doNotBumpFilteredListVersion = true;

            // Change events are switched off while the list is cleared and refilled, so bound
            // controls see one reset instead of one event per item.
            bool filteredListRaiseListChangedEventsValue = this.FilteredList.RaiseListChangedEvents;
            this.FilteredList.RaiseListChangedEvents = false;

            try
            {
                this.filteredList.Clear();

                // Enumerating this uses the public GetEnumerator, which walks the full list, not
                // the explicit IEnumerable one, which walks the filtered list.
                foreach (T item in this)
                {
                    if (this.MeetsFilterCriteria(item))
                        this.filteredList.Add(item);
                }
            }
            finally
            {
                // ResetBindings runs while the bump guard is still set. Any ListChanged it raises
                // is forwarded through filteredList_ListChanged without marking the freshly built
                // list stale again.
                this.FilteredList.RaiseListChangedEvents = filteredListRaiseListChangedEventsValue;
                this.FilteredList.ResetBindings();

                this.doNotBumpFilteredListVersion = doNotBumpFilteredListVersion;
            }
        }

        /// <summary>
        /// The version is bumped so that the next read of the filtered list picks up the new item
        /// if it meets the criteria.
        /// </summary>
        public void Add(T item)
        {
            this.BumpFilteredListVersion();
            this.FullList.Add(item);
        }

        public void Dispose()
        {
            if (this.filteredList != null)
            {
                // A new delegate for the same instance and method removes the handler added in
                // FilteredList.
                this.filteredList.ListChanged -= new ListChangedEventHandler(filteredList_ListChanged);
            }
        }

        /// <summary>
        /// The index is a position in the filtered list. Returns null if the entry there is not a
        /// T.
        /// </summary>
        public T GetVisibleItem(int index)
        {
            return this.IBindingListInternal[index] as T;
        }

        public void Insert(int index, T item)
        {
            this.BumpFilteredListVersion();
            this.FullList.Insert(index, item);
        }

        public event ListChangedEventHandler ListChanged;

        public virtual bool MeetsFilterCriteria(T item)
        {
            return true;
        }

        /// <summary>
        /// Orders the full list by DisplayText using culture-sensitive string comparison. It then
        /// refills the list with events suppressed and finishes with one ResetBindings. Items with
        /// equal DisplayText may change their relative order because List.Sort is not stable.
        /// </summary>
        public virtual void Sort()
        {
            List<T> sortedList = new List<T>(this.FullList as IEnumerable<T>);
            sortedList.Sort(
                ( T item1, T item2) =>
                {
                    return item1.DisplayText.CompareTo(item2.DisplayText);
                });

            bool fullListRaiseListChangedEvent = FullList.RaiseListChangedEvents;
            FullList.RaiseListChangedEvents = false;
            try
            {
                this.FullList.Clear();

                foreach (T item in sortedList)
                {
                    this.FullList.Add(item);
                }
            }
            finally
            {
                this.FullList.RaiseListChangedEvents = fullListRaiseListChangedEvent;
                this.FullList.ResetBindings();
            }
        }

        /// <summary>
        /// Bumps and rebuilds at once, so the filtered results reflect changed criteria immediately
        /// rather than at the next read.
        /// </summary>
        public virtual void RefreshFilters()
        {
            this.BumpFilteredListVersion();
            this.VerifyFilteredList();
        }

        /// <summary>
        /// Any change to the filtered list, apart from those made during a rebuild, marks it stale.
        /// The event is then re-raised with this object as sender.
        /// </summary>
        private void filteredList_ListChanged(object sender, ListChangedEventArgs e)
        {
            this.BumpFilteredListVersion();

			if (this.ListChanged != null)
				this.ListChanged(this, e);
		}

        #region IBindingList Members

        /// <summary>
        /// Each member in this region reaches the filtered list through IBindingListInternal, so it
        /// first triggers a rebuild if the version has changed.
        /// </summary>
        void IBindingList.AddIndex(PropertyDescriptor property)
        {
            this.IBindingListInternal.AddIndex(property);
        }

        object IBindingList.AddNew()
        {
            return this.IBindingListInternal.AddNew();
        }

        bool IBindingList.AllowEdit
        {
            get { return this.IBindingListInternal.AllowEdit; }
        }

        bool IBindingList.AllowNew
        {
            get { return this.IBindingListInternal.AllowNew; }
        }

        bool IBindingList.AllowRemove
        {
            get { return this.IBindingListInternal.AllowRemove; }
        }

        void IBindingList.ApplySort(PropertyDescriptor property, ListSortDirection direction)
        {
            this.IBindingListInternal.ApplySort(property, direction);
        }

        int IBindingList.Find(PropertyDescriptor property, object key)
        {
            return this.IBindingListInternal.Find(property, key);
        }

        bool IBindingList.IsSorted
        {
            get { return this.IBindingListInternal.IsSorted; }
        }

        void IBindingList.RemoveIndex(PropertyDescriptor property)
        {
            this.IBindingListInternal.RemoveIndex(property);
        }

        void IBindingList.RemoveSort()
        {
            this.IBindingListInternal.RemoveSort();
        }

        ListSortDirection IBindingList.SortDirection
        {
            get { return this.IBindingListInternal.SortDirection; }
        }

        PropertyDescriptor IBindingList.SortProperty
        {
            get { return this.IBindingListInternal.SortProperty; }
        }

        bool IBindingList.SupportsChangeNotification
        {
            get { return this.IBindingListInternal.SupportsChangeNotification; }
        }

        bool IBindingList.SupportsSearching
        {
            get { return this.IBindingListInternal.SupportsSearching; }
        }

        bool IBindingList.SupportsSorting
        {
            get { return this.IBindingListInternal.SupportsSorting; }
        }

        #endregion

        #region IList Members

        /// <summary>
        /// These members act on the filtered list, so the positions they take and return are
        /// positions among filtered-in items, not in FullList.
        /// </summary>
        int IList.Add(object value)
        {
            return this.IBindingListInternal.Add(value);
        }

        void IList.Clear()
        {
            this.IBindingListInternal.Clear();
        }

        bool IList.Contains(object value)
        {
            return this.IBindingListInternal.Contains(value);
        }

        int IList.IndexOf(object value)
        {
            return this.IBindingListInternal.IndexOf(value);
        }

        void IList.Insert(int index, object value)
        {
            this.IBindingListInternal.Insert(index, value);
        }

        bool IList.IsFixedSize
        {
            get { return this.IBindingListInternal.IsFixedSize; }
        }

        bool IList.IsReadOnly
        {
            get { return this.IBindingListInternal.IsReadOnly; }
        }

        void IList.Remove(object value)
        {
            this.IBindingListInternal.Remove(value);
        }

        void IList.RemoveAt(int index)
        {
            this.IBindingListInternal.RemoveAt(index);
        }

        object IList.this[int index]
        {
            get
            {
                return this.IBindingListInternal[index];
            }
            set
            {
                this.IBindingListInternal[index] = value;
            }
        }

        #endregion

        #region ICollection Members

        void ICollection.CopyTo(Array array, int index)
        {
            this.IBindingListInternal.CopyTo(array, index);
        }

        /// <summary>
        /// Counts filtered-in items, whereas the public Count property counts the full list.
        /// </summary>
        int ICollection.Count
        {
            get { return this.IBindingListInternal.Count; }
        }

        bool ICollection.IsSynchronized
        {
            get { return this.IBindingListInternal.IsSynchronized; }
        }

        object ICollection.SyncRoot
        {
            get { return this.IBindingListInternal.SyncRoot; }
        }

        #endregion

        #region IEnumerable Members

        IEnumerator IEnumerable.GetEnumerator()
        {
            return this.IBindingListInternal.GetEnumerator();
        }

        /// <summary>
        /// Used by foreach on a typed reference and by VerifyFilteredList. Code that holds only an
        /// IEnumerable reference gets the explicit implementation above, which walks the filtered
        /// list.
        /// </summary>
        public IEnumerator GetEnumerator()
        {
            return (this.FullList as IEnumerable).GetEnumerator();
        }
        #endregion
    }
}
