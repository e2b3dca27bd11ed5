// Stand-in for the vendor control library (not its code): the settings of a key state panel.
namespace Infragistics.Win.UltraWinStatusBar
{
	public class KeyStateInfo
	{
		/// <summary>The key the panel shows; NumLock unless set (designers write CapsLock out, so it is not the default).</summary>
		public KeyState Key { get; set; } = KeyState.NumLock;
		public KeyStateDisplayStyle DisplayStyle { get; set; }
	}
}
