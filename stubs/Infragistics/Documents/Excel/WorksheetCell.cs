// Stand-in for the vendor control library (not its code): a worksheet cell holding a value.
namespace Infragistics.Documents.Excel
{
	public class WorksheetCell
	{
		public object Value { get; set; }

		public string GetText()
		{
			return this.Value == null ? string.Empty : this.Value.ToString();
		}
	}
}
