/*
 * Extension that copies any sequence into a new ObservableCollection, adding the items one by one
 * in order.
 */
using System.Collections.ObjectModel;

namespace System.Collections.Generic
{
    public static class EnumerableEx
    {
        public static ObservableCollection<T> ToObservableCollection<T>(this IEnumerable<T> list)
        {
            ObservableCollection<T> collection = new ObservableCollection<T>();
            // The sequence is enumerated once; a null list throws at the foreach.
            foreach (T i in list)
            {
                collection.Add(i);
            }
            return collection;
        }
    }
}
