// Stand-in for the vendor control library (not its code): a tab of a tab control with its key, caption and page.
namespace Infragistics.Win.UltraWinTabControl
{
	public class UltraTab : Infragistics.Shared.SubObjectBase
	{
		public string Key { get; set; }
		public string Text { get; set; }
		public UltraTabPageControl TabPage { get; set; }
		public bool Visible { get; set; } = true;

		public override string ToString()
		{
			return this.Text;
		}
	}
}
