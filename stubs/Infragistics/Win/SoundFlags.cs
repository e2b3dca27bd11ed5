// Stand-in for the vendor control library (not its code): how PlaySound plays a sound.
namespace Infragistics.Win
{
	[System.Flags]
	public enum SoundFlags
	{
		Sync = 0,
		Async = 1,
		NoDefault = 2,
		Loop = 8
	}
}
