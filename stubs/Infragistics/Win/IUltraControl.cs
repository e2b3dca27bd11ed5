// Stand-in for the vendor control library (not its code): a control or component of the library.
namespace Infragistics.Win
{
	public interface IUltraControl
	{
	}
}
