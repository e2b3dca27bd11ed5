// Stand-in for the vendor control library (not its code): a filter that customizes the elements a control creates.
namespace Infragistics.Win
{
	public interface IUIElementCreationFilter
	{
		bool BeforeCreateChildElements(UIElement parent);
		void AfterCreateChildElements(UIElement parent);
	}
}
