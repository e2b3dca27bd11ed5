/*
 * Shows ten sample product rows from an in-memory data source in a grid. A calc manager fills each
 * row's Total with unit price times number sold. It also computes four formula summaries under the
 * columns: items sold, average price, total sales and the standard deviation of items sold. Main
 * loads a style library and then runs the form. The add row fixed on top gets its next product ID
 * from the row count.
 */
using System;
using System.ComponentModel;
using System.Windows.Forms;
using Infragistics.Win;
using Infragistics.Win.UltraWinGrid;
using Infragistics.Win.UltraWinDataSource;
using Infragistics.Win.AppStyling;
using Infragistics.Win.UltraWinCalcManager;
using Infragistics.Win.CalcEngine;
using Infragistics.StyleLibrary;
using System.Collections.Generic;
namespace GridSummaries_CS
{
	public class Form1 : System.Windows.Forms.Form
	{
        private Infragistics.Win.UltraWinCalcManager.UltraCalcManager ultraCalcManager1;
        private UltraGrid ultraGrid1;
        private Infragistics.Win.UltraWinDataSource.UltraDataSource ultraDataSource1;

        /// <summary>
        /// Required designer variable.
        /// </summary>
        private System.ComponentModel.IContainer components;

		public Form1()
		{
			//
			// Required for Windows Form Designer support
			//
			InitializeComponent();
            // Captions are set after InitializeComponent because the band and its columns exist
            // only once it has run; indexes 0 to 3 follow the order the columns were added.
            this.ultraGrid1.DisplayLayout.Bands[0].Columns[0].Header.Caption = Strings.ProductID;
            this.ultraGrid1.DisplayLayout.Bands[0].Columns[1].Header.Caption = Strings.UnitPrice;
            this.ultraGrid1.DisplayLayout.Bands[0].Columns[2].Header.Caption = Strings.NumberSold;
            this.ultraGrid1.DisplayLayout.Bands[0].Columns[3].Header.Caption = Strings.Total;
		}

		/// <summary>
		/// Clean up any resources being used.
		/// </summary>
		protected override void Dispose( bool disposing )
		{
			if( disposing && components != null )
			{
				components.Dispose();
			}
			base.Dispose( disposing );
		}

        #region Windows Form Designer generated code

        private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			Infragistics.Win.UltraWinGrid.UltraGridBand ultraGridBand1 = new Infragistics.Win.UltraWinGrid.UltraGridBand("Items Sold", -1);
			Infragistics.Win.UltraWinGrid.UltraGridColumn ultraGridColumn1 = new Infragistics.Win.UltraWinGrid.UltraGridColumn("Product ID");
			Infragistics.Win.UltraWinGrid.UltraGridColumn ultraGridColumn2 = new Infragistics.Win.UltraWinGrid.UltraGridColumn("Unit Price");
			Infragistics.Win.UltraWinGrid.UltraGridColumn ultraGridColumn3 = new Infragistics.Win.UltraWinGrid.UltraGridColumn("Number Sold");
			Infragistics.Win.UltraWinGrid.UltraGridColumn ultraGridColumn4 = new Infragistics.Win.UltraWinGrid.UltraGridColumn("Total");
			Infragistics.Win.UltraWinGrid.SummarySettings summarySettings1 = new Infragistics.Win.UltraWinGrid.SummarySettings("S0", Infragistics.Win.UltraWinGrid.SummaryType.Formula, "sum( [Number Sold] )", null, -1, false, null, -1, Infragistics.Win.UltraWinGrid.SummaryPosition.UseSummaryPositionColumn, "Number Sold", 2, true);
			Infragistics.Win.Appearance appearance1 = new Infragistics.Win.Appearance();
			Infragistics.Win.UltraWinGrid.SummarySettings summarySettings2 = new Infragistics.Win.UltraWinGrid.SummarySettings("S1", Infragistics.Win.UltraWinGrid.SummaryType.Formula, "round( average( [Unit Price] ), 2)", null, -1, false, null, -1, Infragistics.Win.UltraWinGrid.SummaryPosition.UseSummaryPositionColumn, "Unit Price", 1, true);
			Infragistics.Win.Appearance appearance2 = new Infragistics.Win.Appearance();
			Infragistics.Win.UltraWinGrid.SummarySettings summarySettings3 = new Infragistics.Win.UltraWinGrid.SummarySettings("S2", Infragistics.Win.UltraWinGrid.SummaryType.Formula, "round( sum( [Total] ),  2 )", null, -1, false, null, -1, Infragistics.Win.UltraWinGrid.SummaryPosition.UseSummaryPositionColumn, "Total", 3, true);
			Infragistics.Win.Appearance appearance3 = new Infragistics.Win.Appearance();
			Infragistics.Win.UltraWinGrid.SummarySettings summarySettings4 = new Infragistics.Win.UltraWinGrid.SummarySettings("S3", Infragistics.Win.UltraWinGrid.SummaryType.Formula, "round( stdev( [Number Sold] ), 4 )", null, -1, false, null, -1, Infragistics.Win.UltraWinGrid.SummaryPosition.UseSummaryPositionColumn, "Number Sold", 2, true);
			Infragistics.Win.Appearance appearance4 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance5 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance6 = new Infragistics.Win.Appearance();
			Infragistics.Win.UltraWinDataSource.UltraDataColumn ultraDataColumn1 = new Infragistics.Win.UltraWinDataSource.UltraDataColumn("Product ID");
			Infragistics.Win.UltraWinDataSource.UltraDataColumn ultraDataColumn2 = new Infragistics.Win.UltraWinDataSource.UltraDataColumn("Unit Price");
			Infragistics.Win.UltraWinDataSource.UltraDataColumn ultraDataColumn3 = new Infragistics.Win.UltraWinDataSource.UltraDataColumn("Number Sold");
			Infragistics.Win.UltraWinDataSource.UltraDataColumn ultraDataColumn4 = new Infragistics.Win.UltraWinDataSource.UltraDataColumn("Total");
			System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(GridSummaries_CS.Form1));
			this.ultraCalcManager1 = new Infragistics.Win.UltraWinCalcManager.UltraCalcManager(this.components);
			this.ultraGrid1 = new Infragistics.Win.UltraWinGrid.UltraGrid();
			this.ultraDataSource1 = new Infragistics.Win.UltraWinDataSource.UltraDataSource(this.components);
			((System.ComponentModel.ISupportInitialize)(this.ultraCalcManager1)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.ultraGrid1)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.ultraDataSource1)).BeginInit();
			this.SuspendLayout();
			// 
			// ultraCalcManager1
			// 
			this.ultraCalcManager1.ContainingControl = this;
			// 
			// ultraGrid1
			// 
			this.ultraGrid1.CalcManager = this.ultraCalcManager1;
			this.ultraGrid1.Cursor = System.Windows.Forms.Cursors.Default;
			this.ultraGrid1.DataSource = this.ultraDataSource1;
			ultraGridColumn1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit;
			ultraGridColumn1.Header.VisiblePosition = 0;
			ultraGridColumn2.Header.VisiblePosition = 1;
			ultraGridColumn2.Width = 182;
			ultraGridColumn3.Header.VisiblePosition = 2;
			ultraGridColumn3.Width = 216;
			ultraGridColumn4.Formula = "[Unit Price] * [Number Sold]";
			ultraGridColumn4.Header.VisiblePosition = 3;
			ultraGridColumn4.Width = 162;
			ultraGridBand1.Columns.AddRange(new object[] {
            ultraGridColumn1,
            ultraGridColumn2,
            ultraGridColumn3,
            ultraGridColumn4});
			summarySettings1.DisplayFormat = Strings.TotalItemsSold + " = {0}";
			summarySettings1.GroupBySummaryValueAppearance = appearance1;
			summarySettings2.DisplayFormat = Strings.AveragePrice + " = {0}";
			summarySettings2.GroupBySummaryValueAppearance = appearance2;
			summarySettings3.DisplayFormat = Strings.Total + " = {0}";
			summarySettings3.GroupBySummaryValueAppearance = appearance3;
			summarySettings4.DisplayFormat = Strings.StandardDeviation + " = {0}";
			summarySettings4.GroupBySummaryValueAppearance = appearance4;
			ultraGridBand1.Summaries.AddRange(new Infragistics.Win.UltraWinGrid.SummarySettings[] {
            summarySettings1,
            summarySettings2,
            summarySettings3,
            summarySettings4});
			this.ultraGrid1.DisplayLayout.BandsSerializer.Add(ultraGridBand1);
			this.ultraGrid1.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.FixedAddRowOnTop;
			resources.ApplyResources(appearance5, "appearance5");
			this.ultraGrid1.DisplayLayout.Override.CellAppearance = appearance5;
			resources.ApplyResources(appearance6, "appearance6");
			this.ultraGrid1.DisplayLayout.Override.SummaryValueAppearance = appearance6;
			resources.ApplyResources(this.ultraGrid1, "ultraGrid1");
			this.ultraGrid1.Name = "ultraGrid1";
			this.ultraGrid1.InitializeTemplateAddRow += new Infragistics.Win.UltraWinGrid.InitializeTemplateAddRowEventHandler(this.ultraGrid1_InitializeTemplateAddRow);
			// 
			// ultraDataSource1
			// 
			ultraDataColumn2.DataType = typeof(System.Decimal);
			ultraDataColumn3.DataType = typeof(int);
			ultraDataColumn4.DataType = typeof(System.Decimal);
			this.ultraDataSource1.Band.Columns.AddRange(new object[] {
            ultraDataColumn1,
            ultraDataColumn2,
            ultraDataColumn3,
            ultraDataColumn4});
			this.ultraDataSource1.Band.Key = "Items Sold";
			this.ultraDataSource1.Rows.AddRange(new object[] {
            new Infragistics.Win.UltraWinDataSource.UltraDataRow(new object[] {
                        "Product ID",
                        "1",
                        "Unit Price",
                        37.56M,
                        "Number Sold",
                        345}),
            new Infragistics.Win.UltraWinDataSource.UltraDataRow(new object[] {
                        "Product ID",
                        "2",
                        "Unit Price",
                        12.89M,
                        "Number Sold",
                        275}),
            new Infragistics.Win.UltraWinDataSource.UltraDataRow(new object[] {
                        "Product ID",
                        "3",
                        "Unit Price",
                        24.05M,
                        "Number Sold",
                        363}),
            new Infragistics.Win.UltraWinDataSource.UltraDataRow(new object[] {
                        "Product ID",
                        "4",
                        "Unit Price",
                        76.85M,
                        "Number Sold",
                        897}),
            new Infragistics.Win.UltraWinDataSource.UltraDataRow(new object[] {
                        "Product ID",
                        "5",
                        "Unit Price",
                        12.32M,
                        "Number Sold",
                        34}),
            new Infragistics.Win.UltraWinDataSource.UltraDataRow(new object[] {
                        "Product ID",
                        "6",
                        "Unit Price",
                        5.97M,
                        "Number Sold",
                        4653}),
            new Infragistics.Win.UltraWinDataSource.UltraDataRow(new object[] {
                        "Product ID",
                        "7",
                        "Unit Price",
                        101.76M,
                        "Number Sold",
                        879}),
            new Infragistics.Win.UltraWinDataSource.UltraDataRow(new object[] {
                        "Product ID",
                        "8",
                        "Unit Price",
                        2.99M,
                        "Number Sold",
                        43}),
            new Infragistics.Win.UltraWinDataSource.UltraDataRow(new object[] {
                        "Product ID",
                        "9",
                        "Unit Price",
                        87.36M,
                        "Number Sold",
                        463}),
            new Infragistics.Win.UltraWinDataSource.UltraDataRow(new object[] {
                        "Product ID",
                        "10",
                        "Unit Price",
                        24.72M,
                        "Number Sold",
                        87})});
			// 
			// Form1
			// 
			resources.ApplyResources(this, "$this");
			this.Controls.Add(this.ultraGrid1);
			this.Name = "Form1";
			((System.ComponentModel.ISupportInitialize)(this.ultraCalcManager1)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.ultraGrid1)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.ultraDataSource1)).EndInit();
			this.ResumeLayout(false);

        }
        #endregion
        [STAThread]
        static void Main()
        {
            // Load Style library          
            GetStyleLibrary styleLibrary = new GetStyleLibrary();
            Infragistics.Win.AppStyling.StyleManager.Load(styleLibrary.GetIsl());

            System.Windows.Forms.Application.Run(new Form1());
        }

        private void ultraGrid1_InitializeTemplateAddRow(object sender, InitializeTemplateAddRowEventArgs e)
        {
            // With the ten sample rows loaded, Rows.Count is 10, so the template add row shows
            // Product ID 11.
            e.TemplateAddRow.Cells["Product ID"].Value = this.ultraGrid1.Rows.Count + 1;
        }// Initialize TemplateAddRow
    }
}
