// Stand-in for the vendor control library (not its code): options for drawing a string.
namespace Infragistics.Win
{
	[System.Flags]
	public enum GdiDrawStringFlags
	{
		None = 0,
		IsForWeb = 1,
		Default = 0,
		NoPrefix = 2,
	}
}
