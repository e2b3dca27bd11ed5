// Stand-in for the vendor control library (not its code): settings of the grid's group-by box.
namespace Infragistics.Win.UltraWinGrid
{
	/// <summary>
	/// Holds the group-by box's settings; each appearance is created on first read unless one was
	/// set.
	/// </summary>
	public class GroupByBox
	{
		public GroupByBoxStyle Style { get; set; }
		public bool Hidden { get; set; }
		private Appearance appearance;
		private Appearance bandLabelAppearance;
		private Appearance promptAppearance;

		public Appearance Appearance
		{
			get { return this.appearance ?? (this.appearance = new Appearance()); }
			set { this.appearance = value; }
		}

		public Appearance BandLabelAppearance
		{
			get { return this.bandLabelAppearance ?? (this.bandLabelAppearance = new Appearance()); }
			set { this.bandLabelAppearance = value; }
		}

		public Appearance PromptAppearance
		{
			get { return this.promptAppearance ?? (this.promptAppearance = new Appearance()); }
			set { this.promptAppearance = value; }
		}

		public UIElementBorderStyle BorderStyle { get; set; }
	}
}
