// Stand-in for the vendor control library (not its code): an object whose key tips show together.
namespace Infragistics.Win.KeyTips
{
	public interface IKeyTipContainer
	{
	}
}
