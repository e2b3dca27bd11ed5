/*
 * Lets a user preview a grid of cars as a printed document with a chosen title, zoom and page
 * range. The form's Load handler fills the zoom list and binds the grid. The Preview button opens
 * the preview dialog, whose Load handler attaches the grid's print document and applies the zoom
 * and title. The grid's InitializePrint handler applies the page range and header. The zoom list
 * must be filled before the dialog loads, because its text is parsed as an integer.
 */
using System;
using System.Windows.Forms;
using Infragistics.Win;
using Infragistics.Win.UltraWinGrid;
using Infragistics.Win.UltraWinEditors;
using PrintPreview.Data;
using PrintPreview.Resources.SamplesBrowser;

namespace PrintPreview
{
	public partial class PrintPreview : System.Windows.Forms.Form
	{
		public PrintPreview()
		{
			// The handlers are wired after InitializeComponent so that every control they
			// reference already exists.
			InitializeComponent();
			this.Load += new System.EventHandler(this.Form1_Load);
			this.ultraPrintPreviewDialog1.Load += new System.EventHandler(this.ultraPrintPreviewDialog1_Load);
			this.btnPreview.Click += new System.EventHandler(this.btnPreview_Click);
			this.ultraGrid1.InitializePrint += new Infragistics.Win.UltraWinGrid.InitializePrintEventHandler(this.ultraGrid1_InitializePrint);
		}

		private void Form1_Load(object sender, System.EventArgs e)
		{
			// set up the UI
			this.InitializeForm();
			this.PopulateZoomCombo();

			// databind the grid
			this.ultraGrid1.DataSource = new Cars(); 
		}

		private void ultraPrintPreviewDialog1_Load(object sender, System.EventArgs e)
		{
			this.ultraGridPrintDocument1.Grid = this.ultraGrid1;
			this.ultraPrintPreviewDialog1.Document = this.ultraGridPrintDocument1;
			// The combo holds percentages, so "150" becomes a zoom of 1.5. Its DropDownList style
			// restricts the text to the listed entries.
			this.ultraPrintPreviewDialog1.PreviewSettings.Zoom = int.Parse(this.cmboZoomFactor.Text) * .01;
			// The document name and the dialog caption both come from the title box.
			this.ultraPrintPreviewDialog1.Document.DocumentName = this.txtTitle.Text;
			this.ultraPrintPreviewDialog1.Text = this.txtTitle.Text;

		}

		private void btnPreview_Click(object sender, System.EventArgs e)
		{
			// The dialog raises Load each time it is shown, so title and zoom edits made between
			// previews are picked up.
			this.ultraPrintPreviewDialog1.ShowDialog(this);
		}

		private void ultraGrid1_InitializePrint(object sender, Infragistics.Win.UltraWinGrid.CancelablePrintEventArgs e)
		{
			this.SetupPrint(e);
		}

		#region Scaffolding Code
		public void InitializeForm()
		{
			this.ultraFormManager1.FormStyleSettings.Caption = global::PrintPreview.Properties.Resources.SampleTitle;
			System.Windows.Forms.FormManager.LoadImagesFor(this, this.SplitterTop, this.SplitterRight, null);

			this.sampleInfo.SampleDescription = global::PrintPreview.Resources.SamplesBrowser.SamplesBrowser.SampleDescription;
			this.sampleInfo.CodeViewerFilePathCS = global::PrintPreview.Properties.Resources.CS_CodeViewerFilePath;
			this.sampleInfo.CodeViewerFilePathVB = global::PrintPreview.Properties.Resources.VB_CodeViewerFilePath;
			this.sampleInfo.SampleTitle = global::PrintPreview.Properties.Resources.CodeViewerTitle;
		}
		#endregion Scaffolding Code

		#region sample methods

		private void PopulateZoomCombo()
		{
			this.cmboZoomFactor.Items.Clear();
			this.cmboZoomFactor.Items.Add("10");
			this.cmboZoomFactor.Items.Add("25");
			this.cmboZoomFactor.Items.Add("50");
			this.cmboZoomFactor.Items.Add("75");
			this.cmboZoomFactor.Items.Add("100");
			this.cmboZoomFactor.Items.Add("150");
			this.cmboZoomFactor.Items.Add("200");
			// Index 4 is "100", so the preview opens at a zoom of 1.0.
			this.cmboZoomFactor.SelectedIndex = 4;
		}

		private void SetupPrint(CancelablePrintEventArgs e)
		{
			// A page range is used only when both boxes are non-blank. For example, "2" and "5"
			// print pages 2 to 5. If either box is blank, all pages are printed.
			try
			{
				// Setup printing of a selection of pages, based on user entries
				if (this.txtPageStart.Text.Trim() != "" && 
					this.txtPageEnd.Text.Trim() != "")
				{
					e.PrintDocument.PrinterSettings.PrintRange = System.Drawing.Printing.PrintRange.SomePages;
					e.PrintDocument.PrinterSettings.FromPage = int.Parse(this.txtPageStart.Text.Trim());
					e.PrintDocument.PrinterSettings.ToPage = int.Parse(this.txtPageEnd.Text.Trim());
				}
				else
				{
					e.PrintDocument.PrinterSettings.PrintRange = System.Drawing.Printing.PrintRange.AllPages;
				}
			}
			catch
			{
				// Non-numeric text makes int.Parse throw, and the print falls back to all pages.
				e.PrintDocument.PrinterSettings.PrintRange = System.Drawing.Printing.PrintRange.AllPages;
			}

			// Setup the page header
			e.DefaultLogicalPageLayoutInfo.PageHeader = this.txtTitle.Text;
			// The header shows the title text centred, in bold 20-point type, in a 40-unit band.
			e.DefaultLogicalPageLayoutInfo.PageHeaderHeight = 40;
			e.DefaultLogicalPageLayoutInfo.PageHeaderAppearance.FontData.Bold = DefaultableBoolean.True;
			e.DefaultLogicalPageLayoutInfo.PageHeaderAppearance.TextHAlign = HAlign.Center;
			e.DefaultLogicalPageLayoutInfo.PageHeaderAppearance.FontData.SizeInPoints = 20;
		}
		#endregion sample methods

		/// <summary>
		/// Clean up any resources being used.
		/// </summary>
		protected override void Dispose( bool disposing )
		{
			if( disposing )
			{
				// The container owns the designer components, including the print document and the
				// preview dialog.
				if (components != null)
				{
					components.Dispose();
				}
			}
			base.Dispose( disposing );
		}
	}
}
