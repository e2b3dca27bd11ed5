// Stand-in for the vendor control library (not its code): a node's cells, one for each column asked for.
using System.Collections.Generic;

namespace Infragistics.Win.UltraWinTree
{
	public class UltraTreeNodeCellsCollection
	{
		private readonly UltraTreeNode node;
		private readonly Dictionary<UltraTreeNodeColumn, UltraTreeNodeCell> cells = new Dictionary<UltraTreeNodeColumn, UltraTreeNodeCell>();

		internal UltraTreeNodeCellsCollection(UltraTreeNode node)
		{
			this.node = node;
		}

		/// <summary>The cell of the column of the key in the node's column set.</summary>
		public UltraTreeNodeCell this[string key]
		{
			get
			{
				UltraTreeColumnSet columnSet = this.node.DisplayColumnSetResolved;
				UltraTreeNodeColumn column = columnSet == null ? null : columnSet.Columns[key];
				if (column == null)
					throw new System.ArgumentException("No column with the key '" + key + "'.", "key");
				return this[column];
			}
		}

		public UltraTreeNodeCell this[UltraTreeNodeColumn column]
		{
			get
			{
				UltraTreeNodeCell cell;
				if (!this.cells.TryGetValue(column, out cell))
					this.cells[column] = cell = new UltraTreeNodeCell(this.node, column);
				return cell;
			}
		}
	}
}
