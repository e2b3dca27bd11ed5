using System;
using System.Collections;
using System.IO;
using Infragistics.Win.UltraWinTree;

namespace UltraTree_Sorting_CS
{
    /// <summary>
    /// Compares two tree nodes by the sort type chosen on the form: their text, the length of
    /// their text, or the creation time of the folders they stand for (the node's key is the
    /// folder's full path).
    /// </summary>
    public class TreeSortComparer : IComparer
    {
        public enum SortTypeEnum
        {
            Text,
            TextLength,
            CreationTime
        }

        private SortTypeEnum sortType = SortTypeEnum.Text;

        public SortTypeEnum SortType
        {
            get { return this.sortType; }
            set { this.sortType = value; }
        }

        public int Compare(object x, object y)
        {
            UltraTreeNode nodeX = (UltraTreeNode)x;
            UltraTreeNode nodeY = (UltraTreeNode)y;

            switch (this.sortType)
            {
                case SortTypeEnum.TextLength:
                    int byLength = nodeX.Text.Length.CompareTo(nodeY.Text.Length);
                    return byLength != 0 ? byLength : string.Compare(nodeX.Text, nodeY.Text, StringComparison.CurrentCultureIgnoreCase);
                case SortTypeEnum.CreationTime:
                    return CreationTime(nodeX).CompareTo(CreationTime(nodeY));
                default:
                    return string.Compare(nodeX.Text, nodeY.Text, StringComparison.CurrentCultureIgnoreCase);
            }
        }

        private static DateTime CreationTime(UltraTreeNode node)
        {
            // A folder that can't be read (or is gone) sorts first.
            try
            {
                return Directory.GetCreationTime(node.Key);
            }
            catch (Exception)
            {
                return DateTime.MinValue;
            }
        }
    }
}
