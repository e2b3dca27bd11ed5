// Stand-in for the vendor control library (not its code): the table styles every workbook offers (Excel's built-in table styles).
using System.Collections;
using System.Collections.Generic;
using System.Linq;

namespace Infragistics.Documents.Excel
{
	/// <summary>The built-in table style names as ClosedXML knows them (TableStyleLight1 ... TableStyleDark11).</summary>
	public class StandardTableStyleCollection : IEnumerable<WorksheetTableStyle>
	{
		private readonly List<WorksheetTableStyle> styles = ClosedXML.Excel.XLTableTheme.GetAllThemes()
			.Where(t => t.Name.StartsWith("TableStyle"))
			.Select(t => new WorksheetTableStyle(t.Name)).ToList();

		internal StandardTableStyleCollection()
		{
		}

		public int Count
		{
			get { return this.styles.Count; }
		}

		public WorksheetTableStyle this[int index]
		{
			get { return this.styles[index]; }
		}

		/// <summary>The style of the name, or null.</summary>
		public WorksheetTableStyle this[string name]
		{
			get { return this.styles.FirstOrDefault(s => s.Name == name); }
		}

		public IEnumerator<WorksheetTableStyle> GetEnumerator()
		{
			return this.styles.GetEnumerator();
		}

		IEnumerator IEnumerable.GetEnumerator()
		{
			return this.GetEnumerator();
		}
	}
}
