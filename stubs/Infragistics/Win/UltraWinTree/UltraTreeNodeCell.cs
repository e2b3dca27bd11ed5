// Stand-in for the vendor control library (not its code): the cell of a node for one column: its value and appearance.
namespace Infragistics.Win.UltraWinTree
{
	public class UltraTreeNodeCell
	{
		public void ResetAppearance() { /* drops the cell's own appearance */ this.appearance = null; }
		private Appearance appearance;

		internal UltraTreeNodeCell(UltraTreeNode node, UltraTreeNodeColumn column)
		{
			this.Node = node;
			this.Column = column;
		}

		public UltraTreeNode Node { get; private set; }
		public UltraTreeNodeColumn Column { get; private set; }
		public AllowCellEdit AllowEdit { get; set; }

		public object Value
		{
			get { return this.Node.GetCellValue(this.Column); }
			set { this.Node.SetCellValue(this.Column, value); }
		}

		/// <summary>The cell's own appearance, or null while none was made.</summary>
		internal Appearance OwnAppearance
		{
			get { return this.appearance; }
		}

		public Appearance Appearance
		{
			get { return this.appearance ?? (this.appearance = new Appearance()); }
			set { this.appearance = value; }
		}
	}
}
