// Stand-in for the vendor control library (not its code): the element of an editor that shows text (such as an appointment's subject).
namespace Infragistics.Win
{
	public class EditorWithTextUIElement : UIElement
	{
		public EditorWithTextUIElement(UIElement parent)
			: base(parent)
		{
		}
	}
}
