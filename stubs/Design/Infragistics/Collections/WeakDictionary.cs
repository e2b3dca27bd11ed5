// Stand-in for the vendor's WPF control library (not its code): a dictionary (here holding its keys and values plainly).
using System.Collections.Generic;
namespace Infragistics.Collections
{
    public class WeakDictionary<TKey, TValue> : Dictionary<TKey, TValue>
    {
        public WeakDictionary(bool weakKeys, bool weakValues)
        {
        }
    }
}
