// Stand-in for the vendor control library (not its code): the tree-wide settings of node columns: the root column set and cell defaults.
namespace Infragistics.Win.UltraWinTree
{
	public class UltraTreeColumnSettings
	{
		private ShowBandNodes showBandNodes;
		private readonly UltraTree tree;
		private readonly UltraTreeColumnSet rootColumnSet = new UltraTreeColumnSet();
		private Appearance cellAppearance;

		internal UltraTreeColumnSettings(UltraTree tree)
		{
			this.tree = tree;
			this.rootColumnSet.Control = tree;
			this.ColumnSets.Tree = tree;
		}

		/// <summary>When a bound tree shows a node for each child band of a data node (Always: for every band; Default: where a node has more than one band); a change binds the tree again.</summary>
		public ShowBandNodes ShowBandNodes
		{
			get { return this.showBandNodes; }
			set
			{
				if (this.showBandNodes == value)
					return;
				this.showBandNodes = value;
				if (this.tree != null)
					this.tree.BindData();
			}
		}

		/// <summary>The column sets the designer or the code adds.</summary>
		public UltraTreeColumnSetsCollection ColumnSets { get; } = new UltraTreeColumnSetsCollection();

		/// <summary>The columns of the nodes that no other column set is given.</summary>
		public UltraTreeColumnSet RootColumnSet
		{
			get { return this.rootColumnSet; }
		}

		public UIElementBorderStyle BorderStyleCell { get; set; }
		public NodeLayoutLabelPosition LabelPosition { get; set; }
		private AutoFitColumns autoFitColumns;

		/// <summary>ResizeAllColumns stretches the cells of the Outlook Express view to the tree's width (a change draws the tree again).</summary>
		public AutoFitColumns AutoFitColumns
		{
			get { return this.autoFitColumns; }
			set
			{
				this.autoFitColumns = value;
				if (this.tree != null)
					this.tree.Invalidate();
			}
		}
		public AllowCellEdit AllowCellEdit { get; set; }
		public TabNavigation TabNavigation { get; set; }
		public TipStyleCell TipStyleCell { get; set; }
		public Appearance ActiveCellAppearance { get; } = new Appearance();

		public Appearance CellAppearance
		{
			get { return this.cellAppearance ?? (this.cellAppearance = new Appearance()); }
			set { this.cellAppearance = value; }
		}
	}
}
