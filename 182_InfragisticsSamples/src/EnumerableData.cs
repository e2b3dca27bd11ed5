/*
 * Wraps an observable list of stock points so callers can add, remove, clear and enumerate them
 * while seeing only an enumerable. Each change made through these methods raises the inner
 * collection's change event. That event is relayed unchanged through this class's own
 * CollectionChanged event, so bound views stay in step.
 */
using Infragistics.Extension.Models;
using System;
using System.Collections;
using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.Collections.Specialized;
using System.Linq;

namespace Infragistics.Samples
{
    public class EnumerableData : IEnumerable<DataStockPoint>, INotifyCollectionChanged
    {
        #region Members

        readonly ObservableCollection<DataStockPoint> _items;

        #endregion Members

        #region Constructor

        public EnumerableData()
        {
            _items = new ObservableCollection<DataStockPoint>();
            _items.CollectionChanged += OnItemsCollectionChanged;
        }

        #endregion Constructor

        #region Properties
        
        public string DateRange
        {
            get 
            {
                // Uses insertion order, not the earliest or latest date, and throws if the
                // collection is empty; points added as 2001 then 2010 give "2001 - 2010".
                DateTime start = _items.First().Date;
                DateTime end = _items.Last().Date;
                return start.Year + " - " + end.Year;
            }
        }

        #endregion Properties

        #region Methods

        public void OnItemsCollectionChanged(object sender, NotifyCollectionChangedEventArgs e)
        {
            if (CollectionChanged != null)
            {
                // The sender passed on is the inner collection, not this object.
                CollectionChanged(sender, e);
            }
        }

        public void Add(DataStockPoint item)
        {
            _items.Add(item);
        }

        public void Remove(DataStockPoint item)
        {
            // An item that is not present is ignored and raises no event.
            _items.Remove(item);
        }

        public void Clear()
        {
            // Raises a single Reset notification rather than one per item.
            _items.Clear();
        }

        #endregion Methods

        #region IEnumerable<DataStockPoint> Members

        public IEnumerator<DataStockPoint> GetEnumerator()
        {
            return _items.GetEnumerator();
        }

        #endregion IEnumerable<DataStockPoint> Members

        #region IEnumerable Members

        IEnumerator IEnumerable.GetEnumerator()
        {
            return _items.GetEnumerator();
        }

        #endregion IEnumerable Members

        #region INotifyCollectionChanged Members

        public event NotifyCollectionChangedEventHandler CollectionChanged;

        #endregion INotifyCollectionChanged Members
    }
}
