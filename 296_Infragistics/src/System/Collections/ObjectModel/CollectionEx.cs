/*
 * Copies an ObservableCollection into a new List in the same order; adding or removing items later
 * in one does not change the other.
 */
using System.Collections.Generic;

namespace System.Collections.ObjectModel
{
    public static class CollectionEx
    {
        public static List<T> ToList<T>(this ObservableCollection<T> collection)
        {

            List<T> items = new List<T>();

            foreach (T item in collection)
                items.Add(item);

            return items;
        }
    }
}
