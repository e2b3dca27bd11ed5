// Stand-in for the vendor control library (not its code): the tree-wide settings of node columns: the root column set and cell defaults.
namespace Infragistics.Win.UltraWinTree
{
	public class UltraTreeColumnSettings
	{
		public ShowBandNodes ShowBandNodes { get; set; }
		private readonly UltraTreeColumnSet rootColumnSet = new UltraTreeColumnSet();
		private Appearance cellAppearance;

		internal UltraTreeColumnSettings(UltraTree tree)
		{
			this.rootColumnSet.Control = tree;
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
		public AutoFitColumns AutoFitColumns { get; set; }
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
