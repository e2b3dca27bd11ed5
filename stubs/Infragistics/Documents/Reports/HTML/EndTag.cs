// Stand-in for the vendor control library (not its code): an HTML end tag.
namespace Infragistics.Documents.Reports.HTML
{
	public class EndTag : Element
	{
		public EndTag(string name)
			: base(ElementType.EndTag)
		{
			this.Name = name;
		}

		public string Name { get; private set; }
	}
}
