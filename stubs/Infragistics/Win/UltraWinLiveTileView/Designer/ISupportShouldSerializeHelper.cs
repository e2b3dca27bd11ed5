// Stand-in for the vendor control library (not its code): designer hook that asks whether an object needs serializing.
namespace Infragistics.Win.UltraWinLiveTileView.Designer
{
	internal interface ISupportShouldSerializeHelper
	{
		bool ShouldSerializeHelper(bool typeConverter);
	}
}
