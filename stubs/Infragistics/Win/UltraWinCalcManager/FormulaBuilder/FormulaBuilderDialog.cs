// Stand-in for the vendor control library (not its code): the formula builder dialog: a plain form with the formula's text, the operands (columns of the provider's band, each offered through OperandInitializing),
// the calculation engine's functions by category (each offered through FunctionInitializing) and OK/Cancel.
using System;
using System.Collections.Generic;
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
		private readonly ListBox categoryList = new ListBox();
		private readonly ListBox functionList = new ListBox();

		/// <summary>The listed functions of each category (those FunctionInitializing does not cancel).</summary>
		private readonly SortedDictionary<string, List<UltraCalcFunction>> functions = new SortedDictionary<string, List<UltraCalcFunction>>();

		public FormulaBuilderDialog(IFormulaProvider formulaProvider)
		{
			this.formulaProvider = formulaProvider;
			this.Text = "Formula Builder";
			this.ClientSize = new Size(580, 300);
			this.StartPosition = FormStartPosition.CenterParent;
			this.formulaText.Name = "formulaText";
			this.formulaText.SetBounds(10, 10, 560, 22);
			this.formulaText.Text = formulaProvider == null ? string.Empty : formulaProvider.Formula ?? string.Empty;
			this.operandList.Name = "operandList";
			this.operandList.SetBounds(10, 40, 260, 210);
			this.operandList.DoubleClick += delegate
			{
				if (this.operandList.SelectedItem != null)
					this.formulaText.SelectedText = "[" + this.operandList.SelectedItem + "]";
			};
			this.categoryList.Name = "categoryList";
			this.categoryList.SetBounds(280, 40, 110, 210);
			this.categoryList.SelectedIndexChanged += delegate
			{
				this.functionList.Items.Clear();
				if (this.categoryList.SelectedItem != null)
					foreach (UltraCalcFunction function in this.functions[(string)this.categoryList.SelectedItem])
						this.functionList.Items.Add(function.Name);
			};
			this.functionList.Name = "functionList";
			this.functionList.SetBounds(400, 40, 170, 210);
			// A double-click puts the function's call at the caret, the caret between its parentheses for the arguments.
			this.functionList.DoubleClick += delegate
			{
				if (this.functionList.SelectedItem == null)
					return;
				this.formulaText.SelectedText = this.functionList.SelectedItem + "()";
				this.formulaText.SelectionStart--;
				this.formulaText.Focus();
			};
			Button ok = new Button { Name = "okButton", Text = "OK", DialogResult = DialogResult.OK };
			ok.SetBounds(410, 262, 75, 26);
			Button cancel = new Button { Name = "cancelButton", Text = "Cancel", DialogResult = DialogResult.Cancel };
			cancel.SetBounds(495, 262, 75, 26);
			this.AcceptButton = ok;
			this.CancelButton = cancel;
			this.Controls.AddRange(new Control[] { this.formulaText, this.operandList, this.categoryList, this.functionList, ok, cancel });
		}

		/// <summary>Raised for each operand before it is listed; a cancel leaves it out.</summary>
		public event OperandInitializingEventHandler OperandInitializing;

		/// <summary>Raised for each of the calculation engine's functions before it is listed; a cancel leaves it out (a category left with none is not listed).</summary>
		public event FunctionInitializingEventHandler FunctionInitializing;

		/// <summary>The formula as edited in the dialog.</summary>
		public string Formula
		{
			get { return this.formulaText.Text; }
		}

		/// <summary>Lists the columns of the provider's band (a column's or a summary's) that OperandInitializing does not cancel, and the functions that FunctionInitializing does not cancel, by category.</summary>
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
			foreach (UltraCalcFunction function in BuiltInFunction.All)
			{
				FunctionInitializingEventArgs args = new FunctionInitializingEventArgs(function, this.formulaProvider);
				if (this.FunctionInitializing != null)
					this.FunctionInitializing(this, args);
				if (args.Cancel)
					continue;
				if (!this.functions.ContainsKey(function.Category))
					this.functions[function.Category] = new List<UltraCalcFunction>();
				this.functions[function.Category].Add(function);
			}
			foreach (string category in this.functions.Keys)
				this.categoryList.Items.Add(category);
			if (this.categoryList.Items.Count > 0)
				this.categoryList.SelectedIndex = 0;
			base.OnLoad(e);
		}
	}
}
