// Stand-in for the vendor control library (not its code): a group of an explorer bar, keyed by Key.
namespace Infragistics.Win.UltraWinExplorerBar
{
	public class UltraExplorerBarGroup
	{
		private readonly UltraExplorerBarGroupSettings settings = new UltraExplorerBarGroupSettings();

		public string Key { get; set; }
		public string Text { get; set; }
		public string ForceApplyResources { get; set; }
		public UltraExplorerBarContainerControl Container { get; set; }

		public UltraExplorerBarGroupSettings Settings
		{
			get { return this.settings; }
		}
	}
}
