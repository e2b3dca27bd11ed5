// Stand-in for the vendor control library (not its code): the settings of a key state panel.
namespace Infragistics.Win.UltraWinStatusBar
{
	public class KeyStateInfo
	{
		public KeyState Key { get; set; }
		public KeyStateDisplayStyle DisplayStyle { get; set; }
	}
}
