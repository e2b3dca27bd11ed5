/*
 * Keeps a list of names with sort orders, loaded from and saved to an XML file beside the
 * executable. The list is sorted in the after-load and before-save hooks. Sort orders items by
 * SortOrder, then Name, then their position before the sort, so equal items come out in a
 * repeatable order. ToDictionary turns the list into a name-to-order lookup that the tile group
 * comparer uses.
 */
using System;
using System.Collections.Generic;

namespace SamplesBrowser
{
    public class SerializableSortedList : XmlSerializableObjectBase<SerializableSortedList>
    {
        internal static string GetFileName()
        {
            return Utilities.CombinePath(Utilities.GetSamplesBrowserExecutableFolder(), "ShowcaseCategories.xml");
        }

        public List<SerializableSortedListItem> List { get; set; }

        private int SortComparison(SerializableSortedListItem x, SerializableSortedListItem y)
        {
            int sortOrderCompare = x.SortOrder.CompareTo(y.SortOrder);
            if (0 != sortOrderCompare)
            {
                return sortOrderCompare;
            }

            int nameCompare = x.Name.CompareTo(y.Name);
            if (0 != nameCompare)
            {
                return nameCompare;
            }

            // The final tie-break is the position before the sort, because List.Sort is not
            // stable. Sort must fill sortPositions before this runs.
            return this.sortPositions[x].CompareTo(this.sortPositions[y]);
        }

        /// <summary>
        /// Keyed by item instance; the item type does not override equality, so two items with
        /// equal values keep separate positions.
        /// </summary>
        private Dictionary<SerializableSortedListItem, int> sortPositions;

        internal static SerializableSortedList CreateInstance()
        {
            return XmlSerializableObjectBase<SerializableSortedList>.CreateInstance(GetFileName());
        }

        public override void OnAfterCreateNew(bool loadedFromFile)
        {
            base.OnAfterCreateNew(loadedFromFile);

            this.Sort();
        }

        public override void OnBeforeSave()
        {
 	         base.OnBeforeSave();

             this.Sort();
        }

        public void Sort()
        {
            if (this.List == null)
            {
                return;
            }

            // Rebuilt on every call so positions reflect the order at that moment.
            this.sortPositions = new Dictionary<SerializableSortedListItem, int>(this.List.Count);
            for (int i = 0; i < this.List.Count; i++)
            {
                this.sortPositions[this.List[i]] = i;
            }

            this.List.Sort(this.SortComparison);
        }

        public Dictionary<string, int> ToDictionary()
        {
            if (this.List == null)
            {
                // A null list gives null, not an empty dictionary.
                return null;
            }

            Dictionary<string, int> dict = new Dictionary<string, int>(this.List.Count);
            foreach (var item in this.List)
            {
                // Later items overwrite earlier ones, so after Sort a name listed twice maps to
                // its largest SortOrder.
                dict[item.Name] = item.SortOrder;
            }

            return dict;
        }
    }

    public class SerializableSortedListItem
    {
        public string Name { get; set; }
        public int SortOrder { get; set; }
    }
}
