/*
 * Shows a grid bound to a generated in-memory table, adds three read-only unbound columns to it,
 * and lets the user set formulas through the Infragistics formula builder dialog. There are two
 * entry points: a button for the single selected column, and the grid's summary dialog, which is
 * intercepted so that a per-column formula summary is built instead. Both paths go through
 * ShowFormulaBuilderDialog. It attaches two filter handlers that limit which operands and
 * functions the dialog offers. It writes the formula back only when the dialog is not cancelled.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Windows.Forms;

using Infragistics.Win.UltraWinCalcManager;
using Infragistics.Win.CalcEngine;
using Infragistics.Win.UltraWinGrid;
using Infragistics.Win.UltraWinCalcManager.FormulaBuilder;
using Infragistics.Shared;

namespace MemDataTable_CS
{
    public partial class FormulaBuilderAtRunTime : System.Windows.Forms.Form
    {
        public FormulaBuilderAtRunTime()
        {
            InitializeComponent();
        }

        /// <summary>
        /// Holds the table created on load, which is also the grid's data source.
        /// </summary>
        private DataTable dt1;
        [STAThread]
        static void Main()
        {
            Infragistics.StyleLibrary.GetStyleLibrary wright = new Infragistics.StyleLibrary.GetStyleLibrary();
            Infragistics.Win.AppStyling.StyleManager.Load(wright.GetIsl());

            Application.Run(new FormulaBuilderAtRunTime());
        }
        private void Form1_Load(object sender, EventArgs e)
        {
            
            dt1 = DummyDataCreator.GetData(10, new Type[] { typeof(Int32), typeof(Int32), typeof(Int32) });            
            // Binding the grid raises InitializeLayout, which is where the unbound columns are
            // added.
            this.ultraGrid1.DataSource = dt1;
        } 
        private void ultraGrid1_InitializeLayout(object sender, Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs e)
        {
            e.Layout.Override.AllowRowSummaries = Infragistics.Win.UltraWinGrid.AllowRowSummaries.True;
            // Only one column can be selected at a time, which the button's enable check relies
            // on.
            e.Layout.Override.SelectTypeCol = SelectType.Single;

            // These cells are not editable, so their values come from formulas set through the
            // builder rather than from typing.
            e.Layout.Bands[0].Columns.Add(Formula_Builder_At_Run_time.Strings.Unbound + " 1").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit;
            e.Layout.Bands[0].Columns.Add(Formula_Builder_At_Run_time.Strings.Unbound + " 2").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit;
            e.Layout.Bands[0].Columns.Add(Formula_Builder_At_Run_time.Strings.Unbound + " 3").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit;
        }

        private void ultraGrid1_BeforeSummaryDialog(object sender, BeforeSummaryDialogEventArgs e)
        {

            // Cancels the grid's own summary dialog and replaces it with the formula builder
            // below.
            e.Cancel = true;

            SummarySettings summary = null;
            // The summary key is the prefix plus the column key, so each column has at most one
            // formula summary, and reopening the dialog edits the existing one.
            string summaryName = Formula_Builder_At_Run_time.Strings.Summary + e.Column.Key;

            if (e.Column.Band.Summaries.Exists(summaryName))
            {
                summary = e.Column.Band.Summaries[summaryName];
            }
            else
            {
                summary = e.Column.Band.Summaries.Add(summaryName, string.Empty, Infragistics.Win.UltraWinGrid.SummaryPosition.UseSummaryPositionColumn, e.Column);
                // A new summary starts hidden, so nothing is displayed while its formula is still
                // empty.
                summary.SummaryDisplayArea = SummaryDisplayAreas.None;
            }

            ShowFormulaBuilderDialog(summary);

            // If the user cancels on a new summary, its formula stays empty and the summary is
            // removed; otherwise it becomes visible.
            if (summary.Formula.Length == 0)
            {
                e.Column.Band.Summaries.Remove(summary);
            }
            else
            {
                summary.SummaryDisplayArea = SummaryDisplayAreas.Default;
            }
        }

        private void ultraGrid1_AfterSelectChange(object sender, AfterSelectChangeEventArgs e)
        {
            UltraGrid grid = sender as UltraGrid;



            // The click handler reads Selected.Columns[0], so the button is enabled only when
            // exactly one column is selected.
            buttonSelectedColumnFormulaBuilder.Enabled = grid.Selected.Columns.Count == 1;
        }

        private void buttonSelectedColumnFormulaBuilder_Click(object sender, EventArgs e)
        {
            UltraGridColumn column = this.ultraGrid1.Selected.Columns[0].Column;
            ShowFormulaBuilderDialog(column);
        }

        private void formulaBuilder_OperandInitializing(object sender, OperandInitializingEventArgs e)
        {
            SummarySettings settings = e.FormulaProvider as SummarySettings;
            if (settings != null)
            {
                UltraGridColumn summaryPositionColumn = settings.SummaryPositionColumn;

                //// Only show operands for the column being summarized.
                if ((e.OperandContext is UltraGridColumn) && (e.OperandContext != summaryPositionColumn))
                {
                    e.Cancel = true;
                }
            }
        }

        private void formulaBuilder_FunctionInitializing(object sender, FunctionInitializingEventArgs e)
        {
            // hide the Information, Logical and TextAndData categories
            string category = e.Function.Category;
            if (category == "Information" || category == "Logical" || category == "TextAndData")
                e.Cancel = true;
        }

        private void ShowFormulaBuilderDialog(IFormulaProvider formulaProvider)
        {
            FormulaBuilderDialog formulaBuilder = new FormulaBuilderDialog(formulaProvider);

            formulaBuilder.OperandInitializing += new OperandInitializingEventHandler(formulaBuilder_OperandInitializing);
            formulaBuilder.FunctionInitializing += new FunctionInitializingEventHandler(formulaBuilder_FunctionInitializing);

            try
            {
                // On cancel, the provider's existing formula is kept unchanged.
                if (formulaBuilder.ShowDialog(this) == DialogResult.Cancel)
                    return;

                formulaProvider.Formula = formulaBuilder.Formula;
            }
            finally
            {
                // Runs on the early return and on exceptions too, so the handlers are always
                // detached and the dialog is always disposed.
                formulaBuilder.OperandInitializing -= new OperandInitializingEventHandler(formulaBuilder_OperandInitializing);
                formulaBuilder.FunctionInitializing -= new FunctionInitializingEventHandler(formulaBuilder_FunctionInitializing);
                formulaBuilder.Dispose();
            }
        }
    }
}
