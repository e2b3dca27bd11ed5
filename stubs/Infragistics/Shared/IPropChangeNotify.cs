// Stand-in for the vendor control library (not its code): receives property change notices from sub-objects.
namespace Infragistics.Shared
{
	public interface IPropChangeNotify
	{
		void RaisePropChange(PropChangeInfo propChange);
	}
}
