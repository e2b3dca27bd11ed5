// Stand-in for the vendor control library (not its code): a piece of an HTML file.
namespace Infragistics.Documents.Reports.HTML
{
	public class Element
	{
		public Element(ElementType type)
		{
			this.Type = type;
		}

		public ElementType Type { get; private set; }
	}
}
