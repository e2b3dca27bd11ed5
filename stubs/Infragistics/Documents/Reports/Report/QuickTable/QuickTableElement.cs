// Stand-in for the vendor control library (not its code): a table of plain text and image cells, written as a table.
namespace Infragistics.Documents.Reports.Report.QuickTable
{
	internal class QuickTableElement : Table.TableElement, IQuickTable
	{
		internal readonly System.Collections.Generic.List<float> Columns = new System.Collections.Generic.List<float>();
		private readonly QuickTableRowElement divider = new QuickTableRowElement();

		public IQuickTableRow Divider
		{
			get { return this.divider; }
		}

		public void AddColumn(float width)
		{
			this.Columns.Add(width);
		}

		public new IQuickTableRow AddRow()
		{
			return this.Add(new QuickTableRowElement());
		}
	}
}
