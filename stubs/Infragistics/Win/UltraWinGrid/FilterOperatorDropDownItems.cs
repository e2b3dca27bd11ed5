// Stand-in for the vendor control library (not its code): which operators a filter cell offers.
namespace Infragistics.Win.UltraWinGrid
{
	[System.Flags]
	public enum FilterOperatorDropDownItems
	{
		None = 0,
		Equals = 1,
		NotEquals = 2,
		LessThan = 4,
		LessThanOrEqualTo = 8,
		GreaterThan = 16,
		GreaterThanOrEqualTo = 32,
		Like = 64,
		Match = 128,
		NotLike = 256,
		DoesNotMatch = 512,
		StartsWith = 1024,
		DoesNotStartWith = 2048,
		EndsWith = 4096,
		DoesNotEndWith = 8192,
		Contains = 16384,
		DoesNotContain = 32768,
		All = 65535,
	}
}
