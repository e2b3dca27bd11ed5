// Stand-in for the vendor control library (not its code): a set of node columns shown for nodes of the tree.
namespace Infragistics.Win.UltraWinTree
{
	public class UltraTreeColumnSet
	{
		private readonly ColumnSetSettingsResolved settingsResolved;

		public UltraTreeColumnSet()
		{
			this.Columns = new UltraTreeNodeColumnsCollection(this);
			this.settingsResolved = new ColumnSetSettingsResolved(this);
		}

		public UltraTreeColumnSet(string key) : this()
		{
			this.Key = key;
		}

		public string Key { get; set; }
		public UltraTreeNodeColumnsCollection Columns { get; private set; }
		public NodeLayoutLabelStyle LabelStyle { get; set; }
		public NodeLayoutLabelPosition LabelPosition { get; set; }
		public AllowCellEdit AllowCellEdit { get; set; }
		public TipStyleCell TipStyleCell { get; set; }
		public Appearance ActiveCellAppearance { get; } = new Appearance();

		/// <summary>The tree the column set belongs to.</summary>
		public UltraTree Control { get; internal set; }

		public ColumnSetSettingsResolved SettingsResolved
		{
			get { return this.settingsResolved; }
		}
	}
}
