// Stand-in for the vendor control library (not its code): a named look of worksheet tables.
namespace Infragistics.Documents.Excel
{
	public class WorksheetTableStyle
	{
		internal WorksheetTableStyle(string name)
		{
			this.Name = name;
		}

		public string Name { get; private set; }

		public override string ToString()
		{
			return this.Name;
		}
	}
}
