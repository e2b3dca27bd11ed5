// Stand-in for the vendor control library (not its code): the line style of Word table borders.
namespace Infragistics.Documents.Word
{
	public enum TableBorderStyle
	{
		None,
		Single
	}
}
