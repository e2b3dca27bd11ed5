// Stand-in for the vendor control library (not its code): the application menu of a ribbon.
namespace Infragistics.Win.UltraWinToolbars
{
	public class ApplicationMenu
	{
		internal ApplicationMenu(UltraToolbarsManager manager)
		{
			this.ToolAreaLeft = new ApplicationMenuArea(manager);
			this.ToolAreaRight = new ApplicationMenuArea(manager);
			this.FooterToolbar = new ApplicationMenuFooterToolbar(manager);
		}

		/// <summary>The toolbar along the bottom of the menu.</summary>
		public ApplicationMenuFooterToolbar FooterToolbar { get; private set; }

		public ApplicationMenuArea ToolAreaLeft { get; private set; }
		public ApplicationMenuArea ToolAreaRight { get; private set; }
	}
}
