// Stand-in for the vendor control library (not its code): the space between a tab control's edge and its tab pages; a change places the page again.
namespace Infragistics.Win.UltraWinTabControl
{
	public class TabPageMargins : Infragistics.Win.Margins
	{
		public TabPageMargins()
		{
			// The tab control's page margins start at 0.
			this.Left = 0;
			this.Top = 0;
			this.Right = 0;
			this.Bottom = 0;
		}
	}
}
