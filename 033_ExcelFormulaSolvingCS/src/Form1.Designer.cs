using System;
using System.Windows.Forms;
using System.Data;
using System.Collections.Generic;
using Infragistics.Win.UltraWinGrid;
using Infragistics.Win.UltraWinEditors;
using Infragistics.Documents.Excel;
using Infragistics.Win.FormattedLinkLabel;
using Infragistics.Win;

namespace Excel_Formula_Solving_CS
{
	partial class Form1
	{
		private System.ComponentModel.IContainer components;
		private Infragistics.Win.Misc.UltraLabel lblFormula;
		private Infragistics.Win.UltraWinGrid.UltraGrid ugData;
		private Panel panel1;
		private Infragistics.Win.UltraWinEditors.UltraComboEditor cmbFormula;
		private Infragistics.Win.UltraWinEditors.UltraComboEditor cmbWorkbookFormat;
		private Infragistics.Win.UltraWinEditors.UltraComboEditor cmbCellReferenceMode;
		private Infragistics.Win.Misc.UltraButton btnApplyFormula;
		private Infragistics.Win.Misc.UltraLabel lblFormat;
		private Infragistics.Win.Misc.UltraLabel lblCellReferenceMode;
		private Infragistics.Win.UltraWinEditors.UltraTextEditor txtResult;
		private Infragistics.Win.Misc.UltraLabel lblResult;
		private Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter ultraGridExcelExporter1;
		private ErrorProvider errorProvider1;
		private Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel ultraFormattedLinkLabel1;
		private Infragistics.Win.UltraWinEditors.UltraCheckEditor chkIterativeCalculation;
		private Infragistics.Win.UltraWinEditors.UltraCheckEditor chkIgnoreActiveCell;

		public Form1()
		{
			InitializeComponent();
		}

					private static DataTable GetTable()
		{
			DataTable dataTable = new DataTable();
			dataTable.Columns.Add("A", typeof(string));
			dataTable.Columns.Add("B", typeof(string));
			dataTable.Columns.Add("C", typeof(string));
			dataTable.Columns.Add("D", typeof(string));
			dataTable.Columns.Add("E", typeof(string));
			dataTable.Columns.Add("F", typeof(string));
			dataTable.Columns.Add("G", typeof(string));
			dataTable.Columns.Add("H", typeof(string));
			dataTable.Columns.Add("I", typeof(string));
			dataTable.Columns.Add("J", typeof(string));
			for (int i = 0; i < 100; i += 5)
			{
				DataRow dataRow = dataTable.NewRow();
				dataRow["A"] = i;
				dataRow["B"] = i + 1;
				dataRow["C"] = i + 2;
				dataRow["D"] = i + 3;
				dataRow["E"] = i + 4;
				dataRow["F"] = i + 5;
				dataRow["G"] = i + 6;
				dataRow["H"] = i + 7;
				dataRow["I"] = i + 8;
				dataRow["J"] = i + 9;
				dataTable.Rows.Add(dataRow);
			}
			return dataTable;
		}

		private List<string> A1Formulas
		{
			get
			{
				if (a1Formulas == null)
				{
					a1Formulas = new List<string>();
					a1Formulas.Add("=SUM(A1,B2,C3,D4)");
					a1Formulas.Add("=AVERAGE(A1,A2,A3,A4,A5)");
					a1Formulas.Add("=MEDIAN(A3,B3,C3,D3,E3)");
				}
				return a1Formulas;
			}
		}

		private List<string> R1C1Formulas
		{
			get
			{
				if (r1c1Formulas == null)
				{
					r1c1Formulas = new List<string>();
					r1c1Formulas.Add("=SUM(R[-1]C[0], R[1]C[1])");
					r1c1Formulas.Add("=AVERAGE(R1C1, R2C1, R3C1, R4C1)");
					r1c1Formulas.Add("=MEDIAN(R[-1]C[0], R1C[0], R[1]C[1], R2C2)");
				}
				return r1c1Formulas;
			}
		}

		private void btnApplyFormula_Click(object sender, EventArgs e)
		{
			CellReferenceMode cellReferenceMode = (CellReferenceMode)cmbCellReferenceMode.SelectedItem.DataValue;
			WorkbookFormat workbookFormat = (WorkbookFormat)cmbWorkbookFormat.SelectedItem.DataValue;
			Formula formula;
			FormulaParseException error;
			Formula.TryParse(cmbFormula.Text, cellReferenceMode, workbookFormat, out formula, out error);
			if (error != null)
			{
				lblResult.Text = Properties.Resources.Error;
				errorProvider1.SetError(cmbFormula, error.Message);
				return;
			}
			errorProvider1.SetError(cmbFormula, null);
			Workbook workbook = ultraGridExcelExporter1.Export(ugData, workbookFormat);
			workbook.IterativeCalculationsEnabled = chkIterativeCalculation.Checked;
			workbook.CellReferenceMode = cellReferenceMode;
			WorksheetCell worksheetCell = null;
			if (ugData.ActiveCell != null && !chkIgnoreActiveCell.Checked)
			{
				UltraGridCell activeCell = ugData.ActiveCell;
				worksheetCell = workbook.Worksheets[0].Rows[activeCell.Row.Index].Cells[activeCell.Column.Index];
			}
			else
			{
				DataTable dataTable = (DataTable)ugData.DataSource;
				worksheetCell = workbook.Worksheets[0].Rows[0].Cells[dataTable.Columns.Count];
			}
			worksheetCell.ApplyFormula(cmbFormula.Text);
			txtResult.Value = worksheetCell.Value;
		}

		private void cmbCellReferenceMode_ValueChanged(object sender, EventArgs e)
		{
			cmbFormula.Value = null;
			CellReferenceMode cellReferenceMode = (CellReferenceMode)cmbCellReferenceMode.SelectedItem.DataValue;
			if (cellReferenceMode != CellReferenceMode.R1C1)
			{
				cmbFormula.DataSource = A1Formulas;
				return;
			}
			cmbFormula.DataSource = R1C1Formulas;
		}

		private void cmbFormula_ValueChanged(object sender, EventArgs e)
		{
			btnApplyFormula.Enabled = ((UltraComboEditor)sender).Value != null;
		}

		private void Form1_Load(object sender, EventArgs e)
		{
			ugData.DataSource = GetTable();
			Array values = Enum.GetValues(typeof(CellReferenceMode));
			for (int i = 0; i < values.Length; i++)
			{
				CellReferenceMode cellReferenceMode = (CellReferenceMode)values.GetValue(i);
				cmbCellReferenceMode.Items.Add(cellReferenceMode, cellReferenceMode.ToString());
			}
			cmbCellReferenceMode.SelectedIndex = 1;
			values = Enum.GetValues(typeof(WorkbookFormat));
			for (int i = 0; i < values.Length; i++)
			{
				WorkbookFormat workbookFormat = (WorkbookFormat)values.GetValue(i);
				cmbWorkbookFormat.Items.Add(workbookFormat, workbookFormat.ToString());
			}
			cmbWorkbookFormat.SelectedIndex = 0;
		}

		private void ultraGridExcelExporter1_HeaderRowExporting(object sender, Infragistics.Win.UltraWinGrid.ExcelExport.HeaderRowExportingEventArgs e)
		{
			e.Cancel = true;
		}

		protected override void Dispose(bool disposing)
		{
			if (disposing && (components != null))
			{
				components.Dispose();
			}
			base.Dispose(disposing);
		}

		private void InitializeComponent()
		{
			components = new System.ComponentModel.Container();
			System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(Form1));
			Infragistics.Win.Appearance appearance = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance2 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance3 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance4 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance5 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance6 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance7 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance8 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance9 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance10 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance11 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance12 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance13 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance14 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance15 = new Infragistics.Win.Appearance();
			Infragistics.Win.ValueListItem valueListItem1 = new Infragistics.Win.ValueListItem();
			Infragistics.Win.ValueListItem valueListItem2 = new Infragistics.Win.ValueListItem();
			Infragistics.Win.ValueListItem valueListItem3 = new Infragistics.Win.ValueListItem();
			Infragistics.Win.Appearance appearance16 = new Infragistics.Win.Appearance();
			this.lblFormula = new Infragistics.Win.Misc.UltraLabel();
			this.ugData = new Infragistics.Win.UltraWinGrid.UltraGrid();
			this.panel1 = new System.Windows.Forms.Panel();
			this.chkIgnoreActiveCell = new Infragistics.Win.UltraWinEditors.UltraCheckEditor();
			this.chkIterativeCalculation = new Infragistics.Win.UltraWinEditors.UltraCheckEditor();
			this.ultraFormattedLinkLabel1 = new Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel();
			this.lblCellReferenceMode = new Infragistics.Win.Misc.UltraLabel();
			this.cmbCellReferenceMode = new Infragistics.Win.UltraWinEditors.UltraComboEditor();
			this.txtResult = new Infragistics.Win.UltraWinEditors.UltraTextEditor();
			this.cmbWorkbookFormat = new Infragistics.Win.UltraWinEditors.UltraComboEditor();
			this.btnApplyFormula = new Infragistics.Win.Misc.UltraButton();
			this.lblFormat = new Infragistics.Win.Misc.UltraLabel();
			this.cmbFormula = new Infragistics.Win.UltraWinEditors.UltraComboEditor();
			this.lblResult = new Infragistics.Win.Misc.UltraLabel();
			this.ultraGridExcelExporter1 = new Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter(this.components);
			this.errorProvider1 = new System.Windows.Forms.ErrorProvider(this.components);
			((System.ComponentModel.ISupportInitialize)(this.ugData)).BeginInit();
			this.panel1.SuspendLayout();
			((System.ComponentModel.ISupportInitialize)(this.chkIgnoreActiveCell)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.chkIterativeCalculation)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.cmbCellReferenceMode)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.txtResult)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.cmbWorkbookFormat)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.cmbFormula)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.errorProvider1)).BeginInit();
			this.SuspendLayout();
			resources.ApplyResources(this.lblFormula, "lblFormula");
			appearance.FontData.BoldAsString = resources.GetString("resource.BoldAsString");
			appearance.FontData.ItalicAsString = resources.GetString("resource.ItalicAsString");
			appearance.FontData.StrikeoutAsString = resources.GetString("resource.StrikeoutAsString");
			appearance.FontData.UnderlineAsString = resources.GetString("resource.UnderlineAsString");
			resources.ApplyResources(appearance, "appearance1");
			this.lblFormula.Appearance = appearance;
			this.errorProvider1.SetError(this.lblFormula, resources.GetString("lblFormula.Error"));
			this.errorProvider1.SetIconAlignment(this.lblFormula, ((System.Windows.Forms.ErrorIconAlignment)(resources.GetObject("lblFormula.IconAlignment"))));
			this.errorProvider1.SetIconPadding(this.lblFormula, ((int)(resources.GetObject("lblFormula.IconPadding"))));
			this.lblFormula.Name = "lblFormula";
			resources.ApplyResources(this.ugData, "ugData");
			appearance2.BackColor = System.Drawing.SystemColors.Window;
			appearance2.BorderColor = System.Drawing.SystemColors.InactiveCaption;
			resources.ApplyResources(appearance2, "appearance2");
			this.ugData.DisplayLayout.Appearance = appearance2;
			this.ugData.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns;
			this.ugData.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid;
			this.ugData.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.False;
			appearance3.BackColor = System.Drawing.SystemColors.ActiveBorder;
			appearance3.BackColor2 = System.Drawing.SystemColors.ControlDark;
			appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical;
			appearance3.BorderColor = System.Drawing.SystemColors.Window;
			resources.ApplyResources(appearance3, "appearance3");
			this.ugData.DisplayLayout.GroupByBox.Appearance = appearance3;
			appearance4.ForeColor = System.Drawing.SystemColors.GrayText;
			resources.ApplyResources(appearance4, "appearance4");
			this.ugData.DisplayLayout.GroupByBox.BandLabelAppearance = appearance4;
			this.ugData.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid;
			appearance5.BackColor = System.Drawing.SystemColors.ControlLightLight;
			appearance5.BackColor2 = System.Drawing.SystemColors.Control;
			appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal;
			appearance5.ForeColor = System.Drawing.SystemColors.GrayText;
			resources.ApplyResources(appearance5, "appearance5");
			this.ugData.DisplayLayout.GroupByBox.PromptAppearance = appearance5;
			this.ugData.DisplayLayout.MaxColScrollRegions = 1;
			this.ugData.DisplayLayout.MaxRowScrollRegions = 1;
			this.ugData.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted;
			this.ugData.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted;
			appearance6.BackColor = System.Drawing.SystemColors.Window;
			resources.ApplyResources(appearance6, "appearance6");
			this.ugData.DisplayLayout.Override.CardAreaAppearance = appearance6;
			appearance7.BorderColor = System.Drawing.Color.Silver;
			resources.ApplyResources(appearance7, "appearance7");
			appearance7.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter;
			this.ugData.DisplayLayout.Override.CellAppearance = appearance7;
			this.ugData.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText;
			this.ugData.DisplayLayout.Override.CellPadding = 0;
			appearance8.BackColor = System.Drawing.SystemColors.Control;
			appearance8.BackColor2 = System.Drawing.SystemColors.ControlDark;
			appearance8.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element;
			appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal;
			appearance8.BorderColor = System.Drawing.SystemColors.Window;
			resources.ApplyResources(appearance8, "appearance8");
			this.ugData.DisplayLayout.Override.GroupByRowAppearance = appearance8;
			resources.ApplyResources(appearance9, "appearance9");
			this.ugData.DisplayLayout.Override.HeaderAppearance = appearance9;
			this.ugData.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti;
			this.ugData.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand;
			appearance10.BackColor = System.Drawing.SystemColors.Window;
			appearance10.BorderColor = System.Drawing.Color.Silver;
			resources.ApplyResources(appearance10, "appearance10");
			this.ugData.DisplayLayout.Override.RowAppearance = appearance10;
			resources.ApplyResources(appearance11, "appearance11");
			this.ugData.DisplayLayout.Override.RowSelectorHeaderAppearance = appearance11;
			this.ugData.DisplayLayout.Override.RowSelectorHeaderStyle = Infragistics.Win.UltraWinGrid.RowSelectorHeaderStyle.ColumnChooserButtonWithSeparator;
			this.ugData.DisplayLayout.Override.RowSelectorNumberStyle = Infragistics.Win.UltraWinGrid.RowSelectorNumberStyle.RowIndex;
			appearance12.BackColor = System.Drawing.SystemColors.ControlLight;
			resources.ApplyResources(appearance12, "appearance12");
			this.ugData.DisplayLayout.Override.TemplateAddRowAppearance = appearance12;
			this.ugData.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill;
			this.ugData.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate;
			this.errorProvider1.SetError(this.ugData, resources.GetString("ugData.Error"));
			this.errorProvider1.SetIconAlignment(this.ugData, ((System.Windows.Forms.ErrorIconAlignment)(resources.GetObject("ugData.IconAlignment"))));
			this.errorProvider1.SetIconPadding(this.ugData, ((int)(resources.GetObject("ugData.IconPadding"))));
			this.ugData.Name = "ugData";
			resources.ApplyResources(this.panel1, "panel1");
			this.panel1.BackColor = System.Drawing.Color.White;
			this.panel1.Controls.Add(this.chkIgnoreActiveCell);
			this.panel1.Controls.Add(this.chkIterativeCalculation);
			this.panel1.Controls.Add(this.ultraFormattedLinkLabel1);
			this.panel1.Controls.Add(this.lblCellReferenceMode);
			this.panel1.Controls.Add(this.cmbCellReferenceMode);
			this.panel1.Controls.Add(this.txtResult);
			this.panel1.Controls.Add(this.cmbWorkbookFormat);
			this.panel1.Controls.Add(this.btnApplyFormula);
			this.panel1.Controls.Add(this.lblFormat);
			this.panel1.Controls.Add(this.cmbFormula);
			this.panel1.Controls.Add(this.lblResult);
			this.panel1.Controls.Add(this.lblFormula);
			this.errorProvider1.SetError(this.panel1, resources.GetString("panel1.Error"));
			this.errorProvider1.SetIconAlignment(this.panel1, ((System.Windows.Forms.ErrorIconAlignment)(resources.GetObject("panel1.IconAlignment"))));
			this.errorProvider1.SetIconPadding(this.panel1, ((int)(resources.GetObject("panel1.IconPadding"))));
			this.panel1.Name = "panel1";
			resources.ApplyResources(this.chkIgnoreActiveCell, "chkIgnoreActiveCell");
			this.errorProvider1.SetError(this.chkIgnoreActiveCell, resources.GetString("chkIgnoreActiveCell.Error"));
			this.errorProvider1.SetIconAlignment(this.chkIgnoreActiveCell, ((System.Windows.Forms.ErrorIconAlignment)(resources.GetObject("chkIgnoreActiveCell.IconAlignment"))));
			this.errorProvider1.SetIconPadding(this.chkIgnoreActiveCell, ((int)(resources.GetObject("chkIgnoreActiveCell.IconPadding"))));
			this.chkIgnoreActiveCell.Name = "chkIgnoreActiveCell";
			resources.ApplyResources(this.chkIterativeCalculation, "chkIterativeCalculation");
			this.errorProvider1.SetError(this.chkIterativeCalculation, resources.GetString("chkIterativeCalculation.Error"));
			this.errorProvider1.SetIconAlignment(this.chkIterativeCalculation, ((System.Windows.Forms.ErrorIconAlignment)(resources.GetObject("chkIterativeCalculation.IconAlignment"))));
			this.errorProvider1.SetIconPadding(this.chkIterativeCalculation, ((int)(resources.GetObject("chkIterativeCalculation.IconPadding"))));
			this.chkIterativeCalculation.Name = "chkIterativeCalculation";
			resources.ApplyResources(this.ultraFormattedLinkLabel1, "ultraFormattedLinkLabel1");
			appearance13.FontData.BoldAsString = resources.GetString("resource.BoldAsString1");
			appearance13.FontData.ItalicAsString = resources.GetString("resource.ItalicAsString1");
			appearance13.FontData.Name = resources.GetString("resource.Name");
			appearance13.FontData.SizeInPoints = ((float)(resources.GetObject("resource.SizeInPoints")));
			appearance13.FontData.StrikeoutAsString = resources.GetString("resource.StrikeoutAsString1");
			appearance13.FontData.UnderlineAsString = resources.GetString("resource.UnderlineAsString1");
			resources.ApplyResources(appearance13, "appearance13");
			this.ultraFormattedLinkLabel1.Appearance = appearance13;
			this.errorProvider1.SetError(this.ultraFormattedLinkLabel1, resources.GetString("ultraFormattedLinkLabel1.Error"));
			this.errorProvider1.SetIconAlignment(this.ultraFormattedLinkLabel1, ((System.Windows.Forms.ErrorIconAlignment)(resources.GetObject("ultraFormattedLinkLabel1.IconAlignment"))));
			this.errorProvider1.SetIconPadding(this.ultraFormattedLinkLabel1, ((int)(resources.GetObject("ultraFormattedLinkLabel1.IconPadding"))));
			this.ultraFormattedLinkLabel1.Name = "ultraFormattedLinkLabel1";
			this.ultraFormattedLinkLabel1.TabStop = true;
			resources.ApplyResources(this.lblCellReferenceMode, "lblCellReferenceMode");
			appearance14.FontData.BoldAsString = resources.GetString("resource.BoldAsString2");
			appearance14.FontData.ItalicAsString = resources.GetString("resource.ItalicAsString2");
			appearance14.FontData.StrikeoutAsString = resources.GetString("resource.StrikeoutAsString2");
			appearance14.FontData.UnderlineAsString = resources.GetString("resource.UnderlineAsString2");
			resources.ApplyResources(appearance14, "appearance14");
			this.lblCellReferenceMode.Appearance = appearance14;
			this.errorProvider1.SetError(this.lblCellReferenceMode, resources.GetString("lblCellReferenceMode.Error"));
			this.errorProvider1.SetIconAlignment(this.lblCellReferenceMode, ((System.Windows.Forms.ErrorIconAlignment)(resources.GetObject("lblCellReferenceMode.IconAlignment"))));
			this.errorProvider1.SetIconPadding(this.lblCellReferenceMode, ((int)(resources.GetObject("lblCellReferenceMode.IconPadding"))));
			this.lblCellReferenceMode.Name = "lblCellReferenceMode";
			resources.ApplyResources(this.cmbCellReferenceMode, "cmbCellReferenceMode");
			this.cmbCellReferenceMode.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList;
			this.errorProvider1.SetError(this.cmbCellReferenceMode, resources.GetString("cmbCellReferenceMode.Error"));
			this.errorProvider1.SetIconAlignment(this.cmbCellReferenceMode, ((System.Windows.Forms.ErrorIconAlignment)(resources.GetObject("cmbCellReferenceMode.IconAlignment"))));
			this.errorProvider1.SetIconPadding(this.cmbCellReferenceMode, ((int)(resources.GetObject("cmbCellReferenceMode.IconPadding"))));
			this.cmbCellReferenceMode.Name = "cmbCellReferenceMode";
			this.cmbCellReferenceMode.ValueChanged += new System.EventHandler(this.cmbCellReferenceMode_ValueChanged);
			resources.ApplyResources(this.txtResult, "txtResult");
			this.errorProvider1.SetError(this.txtResult, resources.GetString("txtResult.Error"));
			this.errorProvider1.SetIconAlignment(this.txtResult, ((System.Windows.Forms.ErrorIconAlignment)(resources.GetObject("txtResult.IconAlignment"))));
			this.errorProvider1.SetIconPadding(this.txtResult, ((int)(resources.GetObject("txtResult.IconPadding"))));
			this.txtResult.Name = "txtResult";
			this.txtResult.ReadOnly = true;
			resources.ApplyResources(this.cmbWorkbookFormat, "cmbWorkbookFormat");
			this.cmbWorkbookFormat.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList;
			this.errorProvider1.SetError(this.cmbWorkbookFormat, resources.GetString("cmbWorkbookFormat.Error"));
			this.errorProvider1.SetIconAlignment(this.cmbWorkbookFormat, ((System.Windows.Forms.ErrorIconAlignment)(resources.GetObject("cmbWorkbookFormat.IconAlignment"))));
			this.errorProvider1.SetIconPadding(this.cmbWorkbookFormat, ((int)(resources.GetObject("cmbWorkbookFormat.IconPadding"))));
			this.cmbWorkbookFormat.Name = "cmbWorkbookFormat";
			resources.ApplyResources(this.btnApplyFormula, "btnApplyFormula");
			this.errorProvider1.SetError(this.btnApplyFormula, resources.GetString("btnApplyFormula.Error"));
			this.errorProvider1.SetIconAlignment(this.btnApplyFormula, ((System.Windows.Forms.ErrorIconAlignment)(resources.GetObject("btnApplyFormula.IconAlignment"))));
			this.errorProvider1.SetIconPadding(this.btnApplyFormula, ((int)(resources.GetObject("btnApplyFormula.IconPadding"))));
			this.btnApplyFormula.Name = "btnApplyFormula";
			this.btnApplyFormula.Click += new System.EventHandler(this.btnApplyFormula_Click);
			resources.ApplyResources(this.lblFormat, "lblFormat");
			appearance15.FontData.BoldAsString = resources.GetString("resource.BoldAsString3");
			appearance15.FontData.ItalicAsString = resources.GetString("resource.ItalicAsString3");
			appearance15.FontData.StrikeoutAsString = resources.GetString("resource.StrikeoutAsString3");
			appearance15.FontData.UnderlineAsString = resources.GetString("resource.UnderlineAsString3");
			resources.ApplyResources(appearance15, "appearance15");
			this.lblFormat.Appearance = appearance15;
			this.errorProvider1.SetError(this.lblFormat, resources.GetString("lblFormat.Error"));
			this.errorProvider1.SetIconAlignment(this.lblFormat, ((System.Windows.Forms.ErrorIconAlignment)(resources.GetObject("lblFormat.IconAlignment"))));
			this.errorProvider1.SetIconPadding(this.lblFormat, ((int)(resources.GetObject("lblFormat.IconPadding"))));
			this.lblFormat.Name = "lblFormat";
			resources.ApplyResources(this.cmbFormula, "cmbFormula");
			this.errorProvider1.SetError(this.cmbFormula, resources.GetString("cmbFormula.Error"));
			this.errorProvider1.SetIconAlignment(this.cmbFormula, ((System.Windows.Forms.ErrorIconAlignment)(resources.GetObject("cmbFormula.IconAlignment"))));
			this.errorProvider1.SetIconPadding(this.cmbFormula, ((int)(resources.GetObject("cmbFormula.IconPadding"))));
			valueListItem1.DataValue = "=SUM(A1, B2, C3, D4)";
			valueListItem2.DataValue = "=AVERAGE(A1, A2, A3, A4, A5)";
			valueListItem3.DataValue = "=MEDIAN(A3, B3, C3, D3, E3)";
			this.cmbFormula.Items.AddRange(new Infragistics.Win.ValueListItem[] {
            valueListItem1,
            valueListItem2,
            valueListItem3});
			this.cmbFormula.Name = "cmbFormula";
			this.cmbFormula.ValueChanged += new System.EventHandler(this.cmbFormula_ValueChanged);
			resources.ApplyResources(this.lblResult, "lblResult");
			appearance16.FontData.BoldAsString = resources.GetString("resource.BoldAsString4");
			appearance16.FontData.ItalicAsString = resources.GetString("resource.ItalicAsString4");
			appearance16.FontData.StrikeoutAsString = resources.GetString("resource.StrikeoutAsString4");
			appearance16.FontData.UnderlineAsString = resources.GetString("resource.UnderlineAsString4");
			resources.ApplyResources(appearance16, "appearance16");
			this.lblResult.Appearance = appearance16;
			this.errorProvider1.SetError(this.lblResult, resources.GetString("lblResult.Error"));
			this.errorProvider1.SetIconAlignment(this.lblResult, ((System.Windows.Forms.ErrorIconAlignment)(resources.GetObject("lblResult.IconAlignment"))));
			this.errorProvider1.SetIconPadding(this.lblResult, ((int)(resources.GetObject("lblResult.IconPadding"))));
			this.lblResult.Name = "lblResult";
			this.ultraGridExcelExporter1.HeaderRowExporting += new Infragistics.Win.UltraWinGrid.ExcelExport.HeaderRowExportingEventHandler(this.ultraGridExcelExporter1_HeaderRowExporting);
			this.errorProvider1.ContainerControl = this;
			resources.ApplyResources(this.errorProvider1, "errorProvider1");
			resources.ApplyResources(this, "$this");
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			this.Controls.Add(this.ugData);
			this.Controls.Add(this.panel1);
			this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog;
			this.MaximizeBox = false;
			this.Name = "Form1";
			this.Load += new System.EventHandler(this.Form1_Load);
			((System.ComponentModel.ISupportInitialize)(this.ugData)).EndInit();
			this.panel1.ResumeLayout(false);
			this.panel1.PerformLayout();
			((System.ComponentModel.ISupportInitialize)(this.chkIgnoreActiveCell)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.chkIterativeCalculation)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.cmbCellReferenceMode)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.txtResult)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.cmbWorkbookFormat)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.cmbFormula)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.errorProvider1)).EndInit();
			this.ResumeLayout(false);

		}
	}
}
