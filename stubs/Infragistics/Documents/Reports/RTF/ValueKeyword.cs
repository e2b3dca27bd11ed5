// Stand-in for the vendor control library (not its code): an RTF control word with a number.
namespace Infragistics.Documents.Reports.RTF
{
	public class ValueKeyword : Keyword
	{
		public ValueKeyword(string name, int symbol, int value)
			: base(name, symbol)
		{
			this.Value = value;
		}

		public int Value { get; private set; }
	}
}
