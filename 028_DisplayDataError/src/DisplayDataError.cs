/*
 * A Windows Forms sample that binds an Infragistics grid to a DataTable built from test data and
 * shows data-error icons on rows and cells. When each row is initialized, a DBNull Processor value
 * writes row and cell errors into the underlying DataRow. When the active cell is edited, that
 * cell is stored in _errorCell. Processor edits then go to custom handling and other columns to
 * default handling. Custom handling can open an ErrorDialogWindow for the error text, and toggling
 * chkErrorText reruns it on the stored cell.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Drawing;
using System.Windows.Forms;
using Infragistics.Win;
using Infragistics.Win.Misc;
using Infragistics.Win.UltraWinForm;
using Infragistics.Win.UltraWinGrid;
using Infragistics.Win.UltraWinEditors;
using Infragistics.Win.UltraWinToolbars;
using padr = DisplayDataError.Properties.Resources;
using DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition;

namespace DisplayDataError
{
	public class DisplayDataError : Form
	{
		private DataTable _dataTable;
		/// <summary>
		/// The last cell edited while active. It is set only in ultraGrid1_AfterCellUpdate and
		/// stays null until the first such edit.
		/// </summary>
		private UltraGridCell _errorCell;

		private IContainer components;
		private UltraFormManager ultraFormManager1;
		private UltraFormDockArea _CardView_UltraFormManager_Dock_Area_Left;
		private UltraFormDockArea _CardView_UltraFormManager_Dock_Area_Right;
		private UltraFormDockArea _CardView_UltraFormManager_Dock_Area_Top;
		private UltraFormDockArea _CardView_UltraFormManager_Dock_Area_Bottom;
		private UltraPanel MainPanel;
		private UltraSplitter SplitterTop;
		private UltraPanel PanelTop;
		private UltraSplitter SplitterRight;
		private UltraPanel PanelRight;
		private UltraPanel PanelCenter;
		private UltraGrid ultraGrid1;
		private UltraCheckEditor chkErrorText;
		private UltraComboEditor cmbUnboundColumn;
		private Infragistics.Extension.SampleInfoControl sampleInfo;

		#region General stuff

		public DisplayDataError()
		{
			//
			// Required for Windows Form Designer support
			//
			InitializeComponent();

			Load += Form1Load;

			//interaction events
			this.chkErrorText.CheckedChanged += chkErrorText_CheckedChanged;
			this.ultraGrid1.InitializeRow += ultraGrid1_InitializeRow;
			this.ultraGrid1.AfterCellUpdate += ultraGrid1_AfterCellUpdate;
			this.ultraGrid1.InitializeLayout += ultraGrid1_InitializeLayout;
		}

		protected override void Dispose(bool disposing)
		{
			if (disposing && components != null)
			{
				components.Dispose();
			}
			base.Dispose(disposing);
		}
		
		#endregion //Start/End

		private void Form1Load(object sender, EventArgs e)
		{
			// Runs before DataSource is assigned, so error display is already switched on when
			// rows are first initialized.
			InitializeForm();

            //populating with data
            _dataTable = PopulateDataTable(new Infragistics.Extension.Models.TestData());
			this.ultraGrid1.DataSource = _dataTable;
		}

		#region Grid Event Handlers

		private void chkErrorText_CheckedChanged(object sender, EventArgs e)
		{
			// Nothing happens if no cell has been edited yet or the user has moved off the stored
			// cell.
			if (_errorCell == null || !_errorCell.IsActiveCell)
				return;

			// Only checking the box reprocesses the cell. Unchecking changes nothing until the
			// next edit.
			if (this.chkErrorText.Checked)
				CustomErrorProcessing(_errorCell, _errorCell.Column.Key);
		}

		private void ultraGrid1_InitializeRow(object sender, InitializeRowEventArgs e)
		{
			string error = string.Empty;
			string cellError = string.Empty;

            // Errors are written to the DataRow, not the grid row. Empty strings clear any earlier
            // errors, so a row whose Processor now has a value loses its icons when it is
            // initialized again.
            var resultValue = e.Row.Cells["Processor"].Value;

            if (DBNull.Value == resultValue)
            {
                error = padr.RowError;
                cellError = padr.CellError;
            }

            // The cast assumes the grid is bound to a DataTable, as Form1Load does.
            DataRowView view = (DataRowView) e.Row.ListObject;
            view.Row.RowError = error;
            view.Row.SetColumnError("Processor", cellError);
		}

		private void ultraGrid1_AfterCellUpdate(object sender, CellEventArgs e)
		{
			// Skips null values and updates to cells other than the active one.
			if (e.Cell.Value == null || !e.Cell.IsActiveCell)
				return;

			_errorCell = e.Cell;
			string columnKey = _errorCell.Column.Key;

			if (columnKey == "Processor")
				CustomErrorProcessing(_errorCell, _errorCell.Column.Key);
			else
				DefaultErrorProcessing(_errorCell, _errorCell.Column.Key);
			// Clearing a column error leaves the row error set. This step also clears the row
			// error once the resolved error info reports no columns in error.
			if (e.Cell.Row.DataErrorInfoResolved.GetColumnsInError().Length == 0)
			{
				e.Cell.Row.DataErrorInfo.ClearErrors();
			}
		}

		private void ultraGrid1_InitializeLayout(object sender, InitializeLayoutEventArgs e)
		{
			foreach (UltraGridRow row in ultraGrid1.Rows)
			{
				// The Available column has no matching DataTable column, so its value is filled in
				// here for each row present when the layout initializes.
				row.Cells["Available"].Value = "Yes";
			}
		}
		#endregion //Grid Event Handlers

		#region Support methods
		/// <summary>
		/// Turns on grid error display for rows and cells, with a yellow background for cells in
		/// error.
		/// </summary>
		private void InitializeForm()
		{
			//load splitter images
			this.ultraFormManager1.FormStyleSettings.Caption = padr.SampleTitle;
			this.LoadImagesFor(this.SplitterTop, this.SplitterRight);

			//creating sample info bits
            sampleInfo.SampleDescription = Resources.SamplesBrowser.SamplesBrowser.SampleDescription;
			sampleInfo.CodeViewerFilePathCS = padr.CS_CodeViewerFilePath;
			sampleInfo.CodeViewerFilePathVB = padr.VB_CodeViewerFilePath;
			sampleInfo.SampleTitle = padr.CodeViewerTitle;

			//error provider 
			ultraGrid1.DisplayLayout.Override.SupportDataErrorInfo =
			   SupportDataErrorInfo.RowsAndCells;

			//setting default error appearance for error cell
			ultraGrid1.DisplayLayout.Override.DataErrorCellAppearance.BackColor = Color.Yellow;

		}

		private void DefaultErrorProcessing(UltraGridCell cell, string columnKey)
		{
			// DBNull or an empty string sets both cell and row errors. A valid value clears only
			// the cell error, and ultraGrid1_AfterCellUpdate clears the row error afterwards.
			if (cell.Value == DBNull.Value || (cell.Value as string) == string.Empty)
			{
				cell.Row.DataErrorInfo.SetColumnError(columnKey, padr.CellError);
				cell.Row.DataErrorInfo.RowError = padr.RowError;
			}
			else
				cell.Row.DataErrorInfo.SetColumnError(columnKey, null);
		}

		private void CustomErrorProcessing(UltraGridCell cell, string columnKey)
		{
			if (DBNull.Value == cell.Value)
			{
				// With a DBNull value, the dialog appears only when the box is checked and the row
				// is active. Otherwise both errors are cleared.
				if (chkErrorText.Checked && cell.Row.Activated)
				{
					DisplayErrorDialog(cell.Row, cell.Column.Key);
				}
				else
				{
					cell.Row.DataErrorInfo.SetColumnError(columnKey, null);

					/*clearing error icons and messages*/
					cell.Row.DataErrorInfo.RowError = null;
				}	
			}
			else
			{
				cell.Row.DataErrorInfo.SetColumnError(columnKey, null);
			}
		}


		/// <summary>
		/// Builds five columns, with Price typed as double, and adds one row per item. An empty
		/// list gives an empty table that still has the schema.
		/// </summary>
		public DataTable PopulateDataTable(List<Infragistics.Extension.Models.TestDataItem> testDataItems)
		{
			DataTable table = new DataTable();
			table.Columns.Add("Computer", typeof(string));
			table.Columns.Add("Processor", typeof(string));
			table.Columns.Add("HardDrive", typeof(string));
			table.Columns.Add("Memory", typeof(string));
			table.Columns.Add("Price", typeof(double));

            foreach (var item in testDataItems)
            {
                DataRow row = table.NewRow();
                row["Computer"] = item.Computer;
                row["Processor"] = item.Processor;
                row["HardDrive"] = item.HardDrive;
                row["Memory"] = item.Memory;
                row["Price"] = item.Price;
                table.Rows.Add(row);
            }
			return table;
		}

		void DisplayErrorDialog(UltraGridRow row, string columnKey)
		{
			ErrorDialogWindow dlg = new ErrorDialogWindow();

			// OK stores the typed text as the column error. Any other result clears it. The row
			// error is left unchanged in both cases.
			if (dlg.ShowDialog(this) == DialogResult.OK)
				row.DataErrorInfo.SetColumnError(columnKey, dlg.txtError.Text);
			else
				row.DataErrorInfo.SetColumnError(columnKey, null); 

			dlg.Dispose();
		}
		#endregion //Support methods

		#region Windows Form Designer generated code

		/// <summary>
		/// The Available column uses cmbUnboundColumn, which offers Yes and No, as its editor.
		/// chkErrorText starts checked.
		/// </summary>
		private void InitializeComponent()
		{
			this.components = new Container();
			ComponentResourceManager resources = new ComponentResourceManager(typeof(DisplayDataError));
			ValueListItem valueListItemYes = new ValueListItem();
			ValueListItem valueListItemNo = new ValueListItem();
			Infragistics.Win.Appearance layoutAppearance = new Infragistics.Win.Appearance();
			UltraGridBand band0 = new UltraGridBand("Band 0", -1);
			UltraGridColumn columnComputer = new UltraGridColumn("Computer");
			UltraGridColumn columnProcessor = new UltraGridColumn("Processor");
			UltraGridColumn columnHardDrive = new UltraGridColumn("HardDrive");
			UltraGridColumn columnMemory = new UltraGridColumn("Memory");
			UltraGridColumn columnPrice = new UltraGridColumn("Price");
			UltraGridColumn columnAvailable = new UltraGridColumn("Available", 0);
			Infragistics.Win.Appearance groupByBoxAppearance = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance bandLabelAppearance = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance promptAppearance = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance activeCellAppearance = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance activeRowAppearance = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance cardAreaAppearance = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance cellAppearance = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance groupByRowAppearance = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance headerAppearance = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance rowAppearance = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance templateAddRowAppearance = new Infragistics.Win.Appearance();
			this.cmbUnboundColumn = new UltraComboEditor();
			this.ultraFormManager1 = new UltraFormManager(this.components);
			this._CardView_UltraFormManager_Dock_Area_Left = new UltraFormDockArea();
			this._CardView_UltraFormManager_Dock_Area_Right = new UltraFormDockArea();
			this._CardView_UltraFormManager_Dock_Area_Top = new UltraFormDockArea();
			this._CardView_UltraFormManager_Dock_Area_Bottom = new UltraFormDockArea();
			this.MainPanel = new UltraPanel();
			this.PanelCenter = new UltraPanel();
			this.ultraGrid1 = new UltraGrid();
			this.SplitterRight = new UltraSplitter();
			this.PanelRight = new UltraPanel();
			this.chkErrorText = new UltraCheckEditor();
			this.SplitterTop = new UltraSplitter();
			this.PanelTop = new UltraPanel();
			this.sampleInfo = new Infragistics.Extension.SampleInfoControl();
			((ISupportInitialize)(this.cmbUnboundColumn)).BeginInit();
			((ISupportInitialize)(this.ultraFormManager1)).BeginInit();
			this.MainPanel.ClientArea.SuspendLayout();
			this.MainPanel.SuspendLayout();
			this.PanelCenter.ClientArea.SuspendLayout();
			this.PanelCenter.SuspendLayout();
			((ISupportInitialize)(this.ultraGrid1)).BeginInit();
			this.PanelRight.ClientArea.SuspendLayout();
			this.PanelRight.SuspendLayout();
			((ISupportInitialize)(this.chkErrorText)).BeginInit();
			this.PanelTop.ClientArea.SuspendLayout();
			this.PanelTop.SuspendLayout();
			this.SuspendLayout();
			// 
			// cmbUnboundColumn
			// 
			this.cmbUnboundColumn.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.SuggestAppend;
			this.cmbUnboundColumn.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown;
			resources.ApplyResources(this.cmbUnboundColumn, "cmbUnboundColumn");
			valueListItemYes.DataValue = "Yes";
			resources.ApplyResources(valueListItemYes, "valueListItem4");
			valueListItemYes.ForceApplyResources = "";
			valueListItemNo.DataValue = "No";
			resources.ApplyResources(valueListItemNo, "valueListItem5");
			valueListItemNo.ForceApplyResources = "";
			this.cmbUnboundColumn.Items.AddRange(new ValueListItem[] {
				valueListItemYes,
				valueListItemNo});
			this.cmbUnboundColumn.Name = "cmbUnboundColumn";
			// 
			// ultraFormManager1
			// 
			this.ultraFormManager1.Form = this;
			this.ultraFormManager1.FormStyleSettings.FormDisplayStyle = FormDisplayStyle.StandardWithRibbon;
			this.ultraFormManager1.UseOsThemes = DefaultableBoolean.False;
			// 
			// _CardView_UltraFormManager_Dock_Area_Left
			// 
			this._CardView_UltraFormManager_Dock_Area_Left.AccessibleRole = AccessibleRole.Grouping;
			this._CardView_UltraFormManager_Dock_Area_Left.BackColor = SystemColors.Control;
			this._CardView_UltraFormManager_Dock_Area_Left.DockedPosition = DockedPosition.Left;
			this._CardView_UltraFormManager_Dock_Area_Left.ForeColor = SystemColors.ControlText;
			this._CardView_UltraFormManager_Dock_Area_Left.FormManager = this.ultraFormManager1;
			this._CardView_UltraFormManager_Dock_Area_Left.InitialResizeAreaExtent = 8;
			resources.ApplyResources(this._CardView_UltraFormManager_Dock_Area_Left, "_CardView_UltraFormManager_Dock_Area_Left");
			this._CardView_UltraFormManager_Dock_Area_Left.Name = "_CardView_UltraFormManager_Dock_Area_Left";
			// 
			// _CardView_UltraFormManager_Dock_Area_Right
			// 
			this._CardView_UltraFormManager_Dock_Area_Right.AccessibleRole = AccessibleRole.Grouping;
			this._CardView_UltraFormManager_Dock_Area_Right.BackColor = SystemColors.Control;
			this._CardView_UltraFormManager_Dock_Area_Right.DockedPosition = DockedPosition.Right;
			this._CardView_UltraFormManager_Dock_Area_Right.ForeColor = SystemColors.ControlText;
			this._CardView_UltraFormManager_Dock_Area_Right.FormManager = this.ultraFormManager1;
			this._CardView_UltraFormManager_Dock_Area_Right.InitialResizeAreaExtent = 8;
			resources.ApplyResources(this._CardView_UltraFormManager_Dock_Area_Right, "_CardView_UltraFormManager_Dock_Area_Right");
			this._CardView_UltraFormManager_Dock_Area_Right.Name = "_CardView_UltraFormManager_Dock_Area_Right";
			// 
			// _CardView_UltraFormManager_Dock_Area_Top
			// 
			this._CardView_UltraFormManager_Dock_Area_Top.AccessibleRole = AccessibleRole.Grouping;
			this._CardView_UltraFormManager_Dock_Area_Top.BackColor = SystemColors.Control;
			this._CardView_UltraFormManager_Dock_Area_Top.DockedPosition = DockedPosition.Top;
			this._CardView_UltraFormManager_Dock_Area_Top.ForeColor = SystemColors.ControlText;
			this._CardView_UltraFormManager_Dock_Area_Top.FormManager = this.ultraFormManager1;
			resources.ApplyResources(this._CardView_UltraFormManager_Dock_Area_Top, "_CardView_UltraFormManager_Dock_Area_Top");
			this._CardView_UltraFormManager_Dock_Area_Top.Name = "_CardView_UltraFormManager_Dock_Area_Top";
			// 
			// _CardView_UltraFormManager_Dock_Area_Bottom
			// 
			this._CardView_UltraFormManager_Dock_Area_Bottom.AccessibleRole = AccessibleRole.Grouping;
			this._CardView_UltraFormManager_Dock_Area_Bottom.BackColor = SystemColors.Control;
			this._CardView_UltraFormManager_Dock_Area_Bottom.DockedPosition = DockedPosition.Bottom;
			this._CardView_UltraFormManager_Dock_Area_Bottom.ForeColor = SystemColors.ControlText;
			this._CardView_UltraFormManager_Dock_Area_Bottom.FormManager = this.ultraFormManager1;
			this._CardView_UltraFormManager_Dock_Area_Bottom.InitialResizeAreaExtent = 8;
			resources.ApplyResources(this._CardView_UltraFormManager_Dock_Area_Bottom, "_CardView_UltraFormManager_Dock_Area_Bottom");
			this._CardView_UltraFormManager_Dock_Area_Bottom.Name = "_CardView_UltraFormManager_Dock_Area_Bottom";
			// 
			// MainPanel
			// 
			this.MainPanel.ClientArea.Controls.Add(this.PanelCenter);
			this.MainPanel.ClientArea.Controls.Add(this.SplitterRight);
			this.MainPanel.ClientArea.Controls.Add(this.PanelRight);
			this.MainPanel.ClientArea.Controls.Add(this.SplitterTop);
			this.MainPanel.ClientArea.Controls.Add(this.PanelTop);
			resources.ApplyResources(this.MainPanel, "MainPanel");
			this.MainPanel.Name = "MainPanel";
			// 
			// PanelCenter
			// 
			this.PanelCenter.BorderStyle = UIElementBorderStyle.None;
			this.PanelCenter.ClientArea.Controls.Add(this.ultraGrid1);
			resources.ApplyResources(this.PanelCenter, "PanelCenter");
			this.PanelCenter.Name = "PanelCenter";
			// 
			// ultraGrid1
			// 
			layoutAppearance.BackColor = SystemColors.Window;
			layoutAppearance.BorderColor = SystemColors.InactiveCaption;
			this.ultraGrid1.DisplayLayout.Appearance = layoutAppearance;
			columnComputer.Header.VisiblePosition = 0;
			columnProcessor.Header.VisiblePosition = 1;
			columnHardDrive.Header.VisiblePosition = 2;
			columnMemory.Header.VisiblePosition = 3;
			columnPrice.Header.VisiblePosition = 4;
			columnAvailable.EditorComponent = this.cmbUnboundColumn;
			columnAvailable.Header.VisiblePosition = 5;
			band0.Columns.AddRange(new object[] {
				columnComputer,
				columnProcessor,
				columnHardDrive,
				columnMemory,
				columnPrice,
				columnAvailable});
			this.ultraGrid1.DisplayLayout.BandsSerializer.Add(band0);
			this.ultraGrid1.DisplayLayout.BorderStyle = UIElementBorderStyle.Solid;
			this.ultraGrid1.DisplayLayout.CaptionVisible = DefaultableBoolean.False;
			groupByBoxAppearance.BackColor = SystemColors.ActiveBorder;
			groupByBoxAppearance.BackColor2 = SystemColors.ControlDark;
			groupByBoxAppearance.BackGradientStyle = GradientStyle.Vertical;
			groupByBoxAppearance.BorderColor = SystemColors.Window;
			this.ultraGrid1.DisplayLayout.GroupByBox.Appearance = groupByBoxAppearance;
			bandLabelAppearance.ForeColor = SystemColors.GrayText;
			this.ultraGrid1.DisplayLayout.GroupByBox.BandLabelAppearance = bandLabelAppearance;
			this.ultraGrid1.DisplayLayout.GroupByBox.BorderStyle = UIElementBorderStyle.Solid;
			promptAppearance.BackColor = SystemColors.ControlLightLight;
			promptAppearance.BackColor2 = SystemColors.Control;
			promptAppearance.BackGradientStyle = GradientStyle.Horizontal;
			promptAppearance.ForeColor = SystemColors.GrayText;
			this.ultraGrid1.DisplayLayout.GroupByBox.PromptAppearance = promptAppearance;
			this.ultraGrid1.DisplayLayout.MaxColScrollRegions = 1;
			this.ultraGrid1.DisplayLayout.MaxRowScrollRegions = 1;
			activeCellAppearance.BackColor = SystemColors.Window;
			activeCellAppearance.ForeColor = SystemColors.ControlText;
			this.ultraGrid1.DisplayLayout.Override.ActiveCellAppearance = activeCellAppearance;
			activeRowAppearance.BackColor = SystemColors.Highlight;
			activeRowAppearance.ForeColor = SystemColors.HighlightText;
			this.ultraGrid1.DisplayLayout.Override.ActiveRowAppearance = activeRowAppearance;
			this.ultraGrid1.DisplayLayout.Override.BorderStyleCell = UIElementBorderStyle.Dotted;
			this.ultraGrid1.DisplayLayout.Override.BorderStyleRow = UIElementBorderStyle.Dotted;
			cardAreaAppearance.BackColor = SystemColors.Window;
			this.ultraGrid1.DisplayLayout.Override.CardAreaAppearance = cardAreaAppearance;
			cellAppearance.BorderColor = Color.Silver;
			cellAppearance.TextTrimming = TextTrimming.EllipsisCharacter;
			this.ultraGrid1.DisplayLayout.Override.CellAppearance = cellAppearance;
			this.ultraGrid1.DisplayLayout.Override.CellClickAction = CellClickAction.EditAndSelectText;
			this.ultraGrid1.DisplayLayout.Override.CellPadding = 0;
			groupByRowAppearance.BackColor = SystemColors.Control;
			groupByRowAppearance.BackColor2 = SystemColors.ControlDark;
			groupByRowAppearance.BackGradientAlignment = GradientAlignment.Element;
			groupByRowAppearance.BackGradientStyle = GradientStyle.Horizontal;
			groupByRowAppearance.BorderColor = SystemColors.Window;
			this.ultraGrid1.DisplayLayout.Override.GroupByRowAppearance = groupByRowAppearance;
			resources.ApplyResources(headerAppearance, "appearance10");
			this.ultraGrid1.DisplayLayout.Override.HeaderAppearance = headerAppearance;
			this.ultraGrid1.DisplayLayout.Override.HeaderClickAction = HeaderClickAction.SortMulti;
			this.ultraGrid1.DisplayLayout.Override.HeaderStyle = HeaderStyle.WindowsXPCommand;
			rowAppearance.BackColor = SystemColors.Window;
			rowAppearance.BorderColor = Color.Silver;
			this.ultraGrid1.DisplayLayout.Override.RowAppearance = rowAppearance;
			this.ultraGrid1.DisplayLayout.Override.RowSelectors = DefaultableBoolean.False;
			templateAddRowAppearance.BackColor = SystemColors.ControlLight;
			this.ultraGrid1.DisplayLayout.Override.TemplateAddRowAppearance = templateAddRowAppearance;
			this.ultraGrid1.DisplayLayout.ScrollBounds = ScrollBounds.ScrollToFill;
			this.ultraGrid1.DisplayLayout.ScrollStyle = ScrollStyle.Immediate;
			this.ultraGrid1.DisplayLayout.ViewStyleBand = ViewStyleBand.OutlookGroupBy;
			resources.ApplyResources(this.ultraGrid1, "ultraGrid1");
			this.ultraGrid1.Name = "ultraGrid1";
			// 
			// SplitterRight
			// 
			this.SplitterRight.BackColor = SystemColors.Control;
			resources.ApplyResources(this.SplitterRight, "SplitterRight");
			this.SplitterRight.Name = "SplitterRight";
			this.SplitterRight.RestoreExtent = 250;
			// 
			// PanelRight
			// 
			this.PanelRight.AutoScroll = true;
			this.PanelRight.BorderStyle = UIElementBorderStyle.None;
			this.PanelRight.ClientArea.Controls.Add(this.cmbUnboundColumn);
			this.PanelRight.ClientArea.Controls.Add(this.chkErrorText);
			resources.ApplyResources(this.PanelRight, "PanelRight");
			this.PanelRight.Name = "PanelRight";
			// 
			// chkErrorText
			// 
			this.chkErrorText.Checked = true;
			this.chkErrorText.CheckState = CheckState.Checked;
			resources.ApplyResources(this.chkErrorText, "chkErrorText");
			this.chkErrorText.Name = "chkErrorText";
			// 
			// SplitterTop
			// 
			this.SplitterTop.BackColor = SystemColors.Control;
			resources.ApplyResources(this.SplitterTop, "SplitterTop");
			this.SplitterTop.Name = "SplitterTop";
			this.SplitterTop.RestoreExtent = 100;
			// 
			// PanelTop
			// 
			this.PanelTop.BorderStyle = UIElementBorderStyle.None;
			this.PanelTop.ClientArea.Controls.Add(this.sampleInfo);
			resources.ApplyResources(this.PanelTop, "PanelTop");
			this.PanelTop.Name = "PanelTop";
			this.PanelTop.Tag = "Top";
			// 
			// sampleInfo
			// 
			this.sampleInfo.BackColor = Color.Transparent;
			resources.ApplyResources(this.sampleInfo, "sampleInfo");
			this.sampleInfo.Name = "sampleInfo";
			this.sampleInfo.SampleCodeCSharp = "";
			this.sampleInfo.SampleCodeVBasic = "";
			this.sampleInfo.SampleDescription = "TODO: set sample description in code-behind";
			this.sampleInfo.SampleTitle = "Code Sample Viewer";
			// 
			// DisplayDataError
			// 
			resources.ApplyResources(this, "$this");
			this.AutoScaleMode = AutoScaleMode.Dpi;
			this.Controls.Add(this.MainPanel);
			this.Controls.Add(this._CardView_UltraFormManager_Dock_Area_Left);
			this.Controls.Add(this._CardView_UltraFormManager_Dock_Area_Right);
			this.Controls.Add(this._CardView_UltraFormManager_Dock_Area_Top);
			this.Controls.Add(this._CardView_UltraFormManager_Dock_Area_Bottom);
			this.Name = "DisplayDataError";
			((ISupportInitialize)(this.cmbUnboundColumn)).EndInit();
			((ISupportInitialize)(this.ultraFormManager1)).EndInit();
			this.MainPanel.ClientArea.ResumeLayout(false);
			this.MainPanel.ResumeLayout(false);
			this.PanelCenter.ClientArea.ResumeLayout(false);
			this.PanelCenter.ResumeLayout(false);
			((ISupportInitialize)(this.ultraGrid1)).EndInit();
			this.PanelRight.ClientArea.ResumeLayout(false);
			this.PanelRight.ClientArea.PerformLayout();
			this.PanelRight.ResumeLayout(false);
			((ISupportInitialize)(this.chkErrorText)).EndInit();
			this.PanelTop.ClientArea.ResumeLayout(false);
			this.PanelTop.ResumeLayout(false);
			this.ResumeLayout(false);
		}

		#endregion
	}
}
