// Stand-in for the vendor control library (not its code): whether spinning past a limit wraps to the other limit.
namespace Infragistics.Win.UltraWinEditors
{
	public enum SpinWrapBehavior
	{
		Default,
		Allow,
		Disallow,
		WrapAllowOnValueOnly
	}
}
