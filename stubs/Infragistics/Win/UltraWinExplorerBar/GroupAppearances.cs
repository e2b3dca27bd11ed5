// Stand-in for the vendor control library (not its code): the appearances of an explorer bar group.
namespace Infragistics.Win.UltraWinExplorerBar
{
	public class GroupAppearances
	{
		private Appearance headerAppearance;
		private Appearance selectedHeaderAppearance;

		public Appearance HeaderAppearance
		{
			get { return this.headerAppearance ?? (this.headerAppearance = new Appearance()); }
			set { this.headerAppearance = value; }
		}

		private Appearance navigationPaneHeaderAppearance;

		public Appearance NavigationPaneHeaderAppearance
		{
			get { return this.navigationPaneHeaderAppearance ?? (this.navigationPaneHeaderAppearance = new Appearance()); }
			set { this.navigationPaneHeaderAppearance = value; }
		}

		public Appearance SelectedHeaderAppearance
		{
			get { return this.selectedHeaderAppearance ?? (this.selectedHeaderAppearance = new Appearance()); }
			set { this.selectedHeaderAppearance = value; }
		}
	}
}
