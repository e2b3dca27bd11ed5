/*
 * Orders tile groups by the sort order their key has in the saved category list. Groups missing
 * from the list sort after all listed ones, and ties are broken by key. The lookup is copied once
 * at construction, so later changes to the list need a new comparer.
 */
using System;
using System.Collections.Generic;
using Infragistics.Win.UltraWinLiveTileView;

namespace SamplesBrowser
{
    internal class TileGroupSortComparer : IComparer<TileGroup>
    {
        Dictionary<string, int> dict;

        public TileGroupSortComparer(SerializableSortedList serializableSortedList)
        {
            this.dict = serializableSortedList.ToDictionary();
        }

        int IComparer<TileGroup>.Compare(TileGroup x, TileGroup y)
        {
            string xKey = x.Key;
            string yKey = y.Key;

            int xValue;
            if (!dict.TryGetValue(xKey, out xValue))
            {
                // For example, with only "Grids" mapped to 3, "Charts" gets int.MaxValue and sorts
                // after "Grids".
                xValue = int.MaxValue;
            }

            int yValue;
            if (!dict.TryGetValue(yKey, out yValue))
            {
                yValue = int.MaxValue;
            }

            int sortOrderCompare = xValue.CompareTo(yValue);
            if (0 != sortOrderCompare)
            {
                return sortOrderCompare;
            }

            // Equal orders, including two unlisted groups, fall back to a string comparison of the
            // keys.
            return xKey.CompareTo(yKey);
        }
    }
}
