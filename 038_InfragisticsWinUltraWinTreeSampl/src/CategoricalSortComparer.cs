namespace Infragistics.Win.UltraWinTree.Samples
{
    using System.Collections;

    /// <summary>
    /// Sorts the name cells of the categorized view: category nodes (root level) by their key,
    /// property nodes by their name.
    /// </summary>
    internal class CategoricalSortComparer : IComparer
    {
        public int Compare(object x, object y)
        {
            UltraTreeNodeCell cell1 = (UltraTreeNodeCell)x;
            UltraTreeNodeCell cell2 = (UltraTreeNodeCell)y;

            string text1 = cell1 == null ? null : cell1.Value as string;
            string text2 = cell2 == null ? null : cell2.Value as string;

            if (text1 == null && text2 == null)
                return 0;
            if (text1 == null)
                return -1;
            if (text2 == null)
                return 1;

            if (cell1.Node.Level < 1)
                return cell1.Node.Key.CompareTo(cell2.Node.Key);

            return text1.CompareTo(text2);
        }
    }
}
