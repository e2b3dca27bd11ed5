// Stand-in for the vendor control library (not its code): a row of a quick table.
namespace Infragistics.Documents.Reports.Report.QuickTable
{
	internal class QuickTableRowElement : Table.TableRowElement, IQuickTableRow
	{
		private Table.TableCellElement AddSizedCell()
		{
			Table.TableCellElement cell = (Table.TableCellElement)this.AddCell();
			QuickTableElement table = this.Parent as QuickTableElement;
			int index = this.Items.Count - 1;
			if (table != null && index < table.Columns.Count)
				cell.Width = new FixedWidth(table.Columns[index]);
			return cell;
		}

		public ITextCell AddCell(string text)
		{
			QuickCellElement cell = new QuickCellElement();
			this.Items.Remove(this.AddSizedCell());
			cell.Parent = this;
			this.Items.Add(cell);
			QuickTableElement table = this.Parent as QuickTableElement;
			if (table != null && this.Items.Count - 1 < table.Columns.Count)
				cell.Width = new FixedWidth(table.Columns[this.Items.Count - 1]);
			cell.Text.AddContent(text);
			return cell;
		}

		public IImageCell AddCell(Infragistics.Documents.Reports.Graphics.Image image)
		{
			QuickCellElement cell = (QuickCellElement)this.AddCell(string.Empty);
			cell.Items.Clear();
			cell.AddImage(image);
			return cell;
		}
	}
}
