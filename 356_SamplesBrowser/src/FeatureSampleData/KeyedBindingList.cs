/*
 * Keeps a BindingList<T> and a dictionary keyed by each item's Name side by side, so items can be
 * bound as a list and also looked up by name. Every mutating path (Add, Insert, Remove, Clear,
 * Sort and the IList forms) updates both stores, and a duplicate name is rejected before the list
 * changes. Both stores are created on first use. Change events from the inner list are re-raised
 * with this wrapper as sender, and Dispose only detaches that handler. Indexed replacement and
 * AddNew throw, so items cannot enter or be replaced in the list without also going through the
 * dictionary.
 */
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;

namespace SamplesBrowser.FeatureSampleData
{
    public class KeyedBindingList<T> : IBindingList, IList, ICollection, IEnumerable<T>, IDisposable where T : class, INamedItem
    {
        /// <summary>
        /// Created lazily by InternalList, which also hooks ListChanged; Dispose reads this field
        /// directly, so it never creates a list just to unhook it.
        /// </summary>
        private BindingList<T> internalList;
        /// <summary>
        /// Must hold exactly the items in internalList, each under its Name; name lookups read only
        /// this, never the list.
        /// </summary>
        private Dictionary<string, T> itemsByName;

        private BindingList<T> InternalList 
        {
            get
            {
                if (internalList == null)
                {
                    internalList = new BindingList<T>();
                    internalList.ListChanged += internalList_ListChanged;
                }
                return internalList;
            }
        }

        private Dictionary<string, T> ItemsByName
        {
            get 
            {
                if (itemsByName == null)
                {
                    itemsByName = new Dictionary<string, T>();
                }
                return itemsByName; 
            }
        }

        /// <summary>
        /// The inner list typed as the non-generic interface, used by the mutators and the explicit
        /// interface members.
        /// </summary>
        internal IBindingList IBindingListInternal { get { return this.InternalList; } }

        public event ListChangedEventHandler ListChanged;


        public int Count { get { return InternalList.Count; } }

        
        /// <summary>
        /// Forwarded to the inner list; Sort turns this off for its rebuild and then restores
        /// whatever value it found.
        /// </summary>
        public bool RaiseListChangedEvents 
        { 
            get { return InternalList.RaiseListChangedEvents; } 
            set { InternalList.RaiseListChangedEvents = value; } 
        }

        /// <summary>
        /// A null name makes the dictionary lookup throw ArgumentNullException before anything is
        /// added.
        /// </summary>
        private void VerifyKeyDoesNotExist(string name )
        {
            if ( Exists(name))
            {
                throw new ArgumentException(string.Format("An item named '{0}' already exists in the list", name));
            }
        }

                
        public int Add( T item )
        {
            // Always make sure the item was not already added before adding. This is so the 
            // dictionary always matches the list.
            VerifyKeyDoesNotExist(item.Name);
            // The returned value is the new item's index in the inner list.
            int result = IBindingListInternal.Add(item);            
            ItemsByName[item.Name] = item;            
            return result;
        }

        public void Dispose()
        {
            if (internalList != null)
            {
                internalList.ListChanged -= internalList_ListChanged;
            }
        }

        public void Clear()
        {            
            // Both stores are emptied, so any name can be added again afterwards.
            ItemsByName.Clear();
            IBindingListInternal.Clear();
        }

        public bool Exists(string name)
        {
            T item;
            // Reads only the dictionary, so it is a constant-time name check that agrees with the
            // list while the two stay in sync.
            return TryGetValue(name, out item);
        }

        public T this[string name] 
        { 
            get 
            {
                // can throw
                return ItemsByName[name]; 
            } 
        }
                        
        /// <summary>
        /// Inserts an item at the given index.  
        /// </summary>
        /// <param name="index">The index into the list at which to insert the new item.</param>
        /// <param name="item">The item to insert.</param>
        /// <remarks>
        /// <para class="important"><b>Note:</b> The list <b>must</b> be containing only unique items, since it allows for indexing the items by name.</para>
        /// </remarks>
        public void Insert(int index, T item)
        {
            // Always make sure the item was not already added before adding. This is so the 
            // dictionary always matches the list.
            VerifyKeyDoesNotExist(item.Name);
            // An out-of-range index throws here, before the name reaches the dictionary, so the
            // two stores still agree.
            IBindingListInternal.Insert(index, item);
            ItemsByName[item.Name] = item;
        }

        /// <summary>
        /// Removes the specified item from the list
        /// </summary>
        /// <param name="item">The item to remove.</param>
        public void Remove(T item)
        {
            // The entry is removed under the item's current Name, so that name must not change
            // while the item is in the list.
            ItemsByName.Remove(item.Name);
            IBindingListInternal.Remove(item);
        }

        /// <summary>
        /// Removes the item at the specified index.
        /// </summary>
        /// <param name="index">The index of item to remove from the list</param>
        private void Remove(int index)
        {
            // The item is read before RemoveAt so its name is still known for the dictionary
            // removal.
            T item = InternalList[index];            
            ItemsByName.Remove(item.Name);
            IBindingListInternal.RemoveAt(index);
        }

        public void ResetBindings()
        {
            // Raises one Reset change on the inner list, which reaches listeners through
            // ListChanged.
            InternalList.ResetBindings();
        }

        public virtual void Sort()
        {
            
            // A sorted copy is made, then both stores are rebuilt from it through Clear and Add;
            // the duplicate check in Add passes because Clear emptied the dictionary first. For
            // example, items shown as "Tree", "Grid" are re-added as "Grid", "Tree".
            List<T> sortedItems = new List<T>(InternalList);
            // string.CompareTo is culture-aware, and List.Sort is not stable, so items with equal
            // DisplayText may change places; a null DisplayText on the left side throws.
            Comparison<T> comparison = (item1, item2) => item1.DisplayText.CompareTo(item2.DisplayText);
            sortedItems.Sort( comparison);
            bool raiseListChangedEvents = InternalList.RaiseListChangedEvents;
            // Events are off during the rebuild so bound controls do not see a Reset plus one Add
            // per item.
            InternalList.RaiseListChangedEvents = false;
            try
            {
                Clear();
                foreach (T item in sortedItems)
                {
                    Add(item);
                }
            }
            finally
            {
                // The finally restores the earlier setting even if Add throws; ResetBindings then
                // sends one Reset, which reaches listeners only when events are enabled.
                InternalList.RaiseListChangedEvents = raiseListChangedEvents;
                InternalList.ResetBindings();
            }            
        }

        public bool TryGetValue(string name, out T item)
        {
            return ItemsByName.TryGetValue(name, out item);
        }

        private void internalList_ListChanged(object sender, ListChangedEventArgs e)
        {
            // Re-raised with this wrapper as sender, so handlers see the KeyedBindingList rather
            // than the inner list.
            if (ListChanged != null)
            {
                ListChanged(this, e);
            }
        }

        #region ----------------- IBindingList explicit interface -------------------
        void IBindingList.AddIndex(PropertyDescriptor property)
        {
            IBindingListInternal.AddIndex(property);
        }

        object IBindingList.AddNew()
        {   
            // Always throws; new items must come through Add or Insert so their names are checked
            // and indexed.
            throw new NotSupportedException();
        }

        bool IBindingList.AllowEdit
        {
            get { return IBindingListInternal.AllowEdit; }
        }

        bool IBindingList.AllowNew
        {
            get { return IBindingListInternal.AllowNew; }
        }

        bool IBindingList.AllowRemove
        {
            get { return IBindingListInternal.AllowRemove; }
        }

        void IBindingList.ApplySort(PropertyDescriptor property, ListSortDirection direction)
        {
            // Property-based sorting is left to the inner BindingList<T>; ordering by DisplayText
            // is done by Sort above.
            IBindingListInternal.ApplySort(property, direction);
        }

        int IBindingList.Find(PropertyDescriptor property, object key)
        {
            return IBindingListInternal.Find(property, key);
        }

        bool IBindingList.IsSorted
        {
            get { return IBindingListInternal.IsSorted; }
        }

        void IBindingList.RemoveIndex(PropertyDescriptor property)
        {
            IBindingListInternal.RemoveIndex(property);
        }

        void IBindingList.RemoveSort()
        {
            IBindingListInternal.RemoveSort();
        }

        ListSortDirection IBindingList.SortDirection
        {
            get { return IBindingListInternal.SortDirection; }
        }

        PropertyDescriptor IBindingList.SortProperty
        {
            get { return IBindingListInternal.SortProperty; }
        }

        bool IBindingList.SupportsChangeNotification
        {
            get { return IBindingListInternal.SupportsChangeNotification; }
        }

        bool IBindingList.SupportsSearching
        {
            get { return IBindingListInternal.SupportsSearching; }
        }

        bool IBindingList.SupportsSorting
        {
            get { return IBindingListInternal.SupportsSorting; }
        }

        #endregion -------------- End IBindingList explicit interface -----------------
        #region ------------------- IList explicit interface -----------------

        int IList.Add(object value)
        {
            // value as T gives null both for a null value and for one of another type, and both
            // cases are reported as ArgumentOutOfRangeException.
            T item = value as T;
            if (item == null)
            {
                throw new ArgumentOutOfRangeException();
            }
            return Add(item);
        }

        void IList.Clear()
        {
            Clear();
        }

        bool IList.Contains(object value)
        {
            // Contains and IndexOf search the inner list by the object passed, not by name.
            return IBindingListInternal.Contains(value);
        }

        int IList.IndexOf(object value)
        {
            return IBindingListInternal.IndexOf(value);
        }

        void IList.Insert(int index, object value)
        {
            T item = value as T;
            if (item == null)
            {
                throw new ArgumentOutOfRangeException();
            }
            Insert(index, item);
        }

        bool IList.IsFixedSize
        {
            get { return IBindingListInternal.IsFixedSize; }
        }

        bool IList.IsReadOnly
        {
            get { return IBindingListInternal.IsReadOnly; }
        }

        void IList.Remove(object value)
        {
            T item = value as T;
            if (item == null)
            {
                throw new ArgumentOutOfRangeException();
            }
            Remove(item);
        }

        void IList.RemoveAt(int index)
        {
            // Routed through the private Remove(int) so the dictionary entry is removed too.
            Remove(index);
        }

        object IList.this[int index]
        {
            get
            {
                return IBindingListInternal[index];
            }
            set
            {
                // Replacing an item by index would skip the name check and the dictionary update,
                // so setting is not supported.
                throw new NotSupportedException();
            }
        }

        #endregion ---------------- End IList explicit interface -----------------
        #region ------------------- ICollection explicit interface -----------------

        void ICollection.CopyTo(Array array, int index)
        {
            IBindingListInternal.CopyTo(array, index);
        }

        int ICollection.Count
        {
            get { return IBindingListInternal.Count; }
        }

        bool ICollection.IsSynchronized
        {
            get { return IBindingListInternal.IsSynchronized; }
        }

        object ICollection.SyncRoot
        {
            get { return IBindingListInternal.SyncRoot; }
        }

        #endregion ---------------- End ICollection explicit interface -----------------        
        #region ------------------- IEnumerated explicit interface -----------------
        IEnumerator IEnumerable.GetEnumerator()
        {
            // Enumeration follows list order, which after Sort is DisplayText order.
            return InternalList.GetEnumerator();
        }

        IEnumerator<T> IEnumerable<T>.GetEnumerator()
        {
            return InternalList.GetEnumerator();
        }

        #endregion ---------------- End IEnumerated explicit interface -----------------
    }
}
