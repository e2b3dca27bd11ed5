// Stand-in for the vendor control library (not its code): an object that gives UI Automation clients a provider (Mono has no UI Automation, so this type does not load there).
using System.Windows.Automation.Provider;

namespace Infragistics.Win.UIAutomation
{
	public interface IProvideUIAutomation
	{
		IRawElementProviderFragment UIAutomationProvider { get; }
	}
}
