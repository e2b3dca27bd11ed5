// Stand-in for the vendor control library (not its code): the space between a tab control's edge and its tab pages (keeps what is set).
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
