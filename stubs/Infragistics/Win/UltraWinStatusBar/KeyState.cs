// Stand-in for the vendor control library (not its code): the lock or mode key a key state panel shows.
namespace Infragistics.Win.UltraWinStatusBar
{
	public enum KeyState
	{
		CapsLock,
		NumLock,
		ScrollLock,
		Insert
	}
}
