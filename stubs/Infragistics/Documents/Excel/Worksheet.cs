// Stand-in for the vendor control library (not its code): a named worksheet of rows.
namespace Infragistics.Documents.Excel
{
	public class Worksheet
	{
		private readonly WorksheetRowCollection rows = new WorksheetRowCollection();

		internal Worksheet(string name)
		{
			this.Name = name;
		}

		public string Name { get; set; }

		public WorksheetRowCollection Rows
		{
			get { return this.rows; }
		}

		public WorksheetDisplayOptions DisplayOptions { get; } = new WorksheetDisplayOptions();
		public DataValidationRuleCollection DataValidationRules { get; } = new DataValidationRuleCollection();
	}
}
