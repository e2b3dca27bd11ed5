// Stand-in for the vendor control library (not its code): what a Word document writer has open (the document; a table, so cells can be written).
namespace Infragistics.Documents.Word
{
	[System.Flags]
	public enum WriterState
	{
		None = 0,
		Open = 1,
		CellWriteActive = 2
	}
}
