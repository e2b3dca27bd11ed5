/*
 * Declares the form's lazily filled caches of sample formulas, one per cell reference mode.
 */
using System.Collections.Generic;
using System.Windows.Forms;
using Infragistics.Win.UltraWinGrid;
using Infragistics.Documents.Excel;
using Infragistics.Win.FormattedLinkLabel;
using Infragistics.Win;

namespace Excel_Formula_Solving_CS
{
	public partial class Form1 : Form
	{
		/// <summary>
		/// Null until A1Formulas is first read.
		/// </summary>
		private List<string> a1Formulas;
		private List<string> r1c1Formulas;
	}
}
