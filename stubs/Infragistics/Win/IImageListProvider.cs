// Stand-in for the vendor control library (not its code): an object that provides an image list.
namespace Infragistics.Win
{
	public interface IImageListProvider
	{
	}
}
