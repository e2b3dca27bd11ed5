// Stand-in for the vendor control library (not its code): the appearance settings of one state of a style role.
namespace Infragistics.Win.AppStyling
{
	public class StateSettings
	{
	}
}
