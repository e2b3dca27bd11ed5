// Stand-in for the vendor control library (not its code): an RTF control word (its symbol number: par 71, sect 83, page 62, tx 103, others 0).
namespace Infragistics.Documents.Reports.RTF
{
	public class Keyword
	{
		public Keyword(string name, int symbol)
		{
			this.Name = name;
			this.Symbol = symbol;
		}

		public string Name { get; private set; }
		public int Symbol { get; private set; }
	}
}
