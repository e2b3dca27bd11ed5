// Stand-in for the vendor control library (not its code): the formula builder dialog: a plain form with the formula's text, the operands (columns of the provider's band, each offered through OperandInitializing) and OK/Cancel.
using System;
using System.Drawing;
using System.Windows.Forms;
using Infragistics.Win.CalcEngine;
using Infragistics.Win.UltraWinGrid;

namespace Infragistics.Win.UltraWinCalcManager.FormulaBuilder
{
	public class FormulaBuilderDialog : Form
	{
		private readonly IFormulaProvider formulaProvider;
		private readonly TextBox formulaText = new TextBox();
		private readonly ListBox operandList = new ListBox();

		public FormulaBuilderDialog(IFormulaProvider formulaProvider)
		{
			this.formulaProvider = formulaProvider;
			this.Text = "Formula Builder";
			this.ClientSize = new Size(420, 300);
			this.StartPosition = FormStartPosition.CenterParent;
			this.formulaText.Name = "formulaText";
			this.formulaText.SetBounds(10, 10, 400, 22);
			this.formulaText.Text = formulaProvider == null ? string.Empty : formulaProvider.Formula ?? string.Empty;
			this.operandList.Name = "operandList";
			this.operandList.SetBounds(10, 40, 400, 210);
			this.operandList.DoubleClick += delegate
			{
				if (this.operandList.SelectedItem != null)
					this.formulaText.SelectedText = "[" + this.operandList.SelectedItem + "]";
			};
			Button ok = new Button { Name = "okButton", Text = "OK", DialogResult = DialogResult.OK };
			ok.SetBounds(250, 262, 75, 26);
			Button cancel = new Button { Name = "cancelButton", Text = "Cancel", DialogResult = DialogResult.Cancel };
			cancel.SetBounds(335, 262, 75, 26);
			this.AcceptButton = ok;
			this.CancelButton = cancel;
			this.Controls.AddRange(new Control[] { this.formulaText, this.operandList, ok, cancel });
		}

		/// <summary>Raised for each operand before it is listed; a cancel leaves it out.</summary>
		public event OperandInitializingEventHandler OperandInitializing;

		/// <summary>Raised for each function before it is listed; the stand-in has no function catalogue, so it lists none.</summary>
		public event FunctionInitializingEventHandler FunctionInitializing;

		/// <summary>The formula as edited in the dialog.</summary>
		public string Formula
		{
			get { return this.formulaText.Text; }
		}

		/// <summary>Lists the columns of the provider's band (a column's or a summary's) that OperandInitializing does not cancel.</summary>
		protected override void OnLoad(EventArgs e)
		{
			UltraGridBand band = null;
			if (this.formulaProvider is UltraGridColumn)
				band = ((UltraGridColumn)this.formulaProvider).Band;
			else if (this.formulaProvider is SummarySettings)
				band = ((SummarySettings)this.formulaProvider).Band;
			if (band != null)
			{
				foreach (UltraGridColumn column in band.Columns)
				{
					OperandInitializingEventArgs args = new OperandInitializingEventArgs(column.Key, column, this.formulaProvider);
					if (this.OperandInitializing != null)
						this.OperandInitializing(this, args);
					if (!args.Cancel)
						this.operandList.Items.Add(column.Key);
				}
			}
			base.OnLoad(e);
		}
	}
}
