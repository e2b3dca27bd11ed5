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
