// Stand-in for the vendor control library (not its code): a print preview dialog: a tool bar (Print, Page Setup, zoom, previous and next page, Close) over the document's pages, which it prints to images itself (no printer is needed).
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Drawing.Printing;
using System.Windows.Forms;

namespace Infragistics.Win.Printing
{
	public class UltraPrintPreviewDialog : System.Windows.Forms.PrintPreviewDialog
	{
		private static readonly int[] ZoomPercents = { 500, 200, 150, 100, 75, 50, 25, 10 };
		private readonly ToolStripComboBox zoomBox = new ToolStripComboBox();
		private readonly ToolStripButton previousButton = new ToolStripButton("< Previous");
		private readonly ToolStripButton nextButton = new ToolStripButton("Next >");
		private readonly ToolStripLabel pageLabel = new ToolStripLabel();
		private readonly Panel pageArea = new Panel();
		private readonly PictureBox pageBox = new PictureBox();
		private List<Image> pages = new List<Image>();
		private int pageIndex;

		public PrintPreviewSettings PreviewSettings { get; } = new PrintPreviewSettings();
		/// <summary>Raised by the Page Setup button before the page setup dialog is shown; a cancel keeps it from showing.</summary>
		public event PageSetupDialogDisplayingEventHandler PageSetupDialogDisplaying;
		/// <summary>Makes the preview print its pages again and show them.</summary>
		public void InvalidatePreview()
		{
			this.PrintPages();
		}

		/// <summary>Puts the stand-in's tool bar and page area in place of the base dialog's (whose preview needs an installed printer).</summary>
		public UltraPrintPreviewDialog()
		{
			this.Controls.Clear();
			this.ClientSize = new Size(700, 600);
			this.KeyPreview = true;
			this.pageArea.Dock = DockStyle.Fill;
			this.pageArea.AutoScroll = true;
			this.pageArea.BackColor = SystemColors.AppWorkspace;
			this.pageBox.SizeMode = PictureBoxSizeMode.StretchImage;
			this.pageBox.BorderStyle = BorderStyle.FixedSingle;
			this.pageArea.Controls.Add(this.pageBox);
			this.pageArea.Resize += delegate { this.PlacePage(); };
			foreach (int percent in ZoomPercents)
				this.zoomBox.Items.Add(percent + "%");
			this.zoomBox.DropDownStyle = ComboBoxStyle.DropDownList;
			this.zoomBox.SelectedIndexChanged += delegate
			{
				this.PreviewSettings.Zoom = int.Parse(this.zoomBox.Text.TrimEnd('%')) * .01;
				this.PlacePage();
			};
			this.previousButton.Click += delegate { this.ShowPage(this.pageIndex - 1); };
			this.nextButton.Click += delegate { this.ShowPage(this.pageIndex + 1); };
			ToolStrip toolStrip = new ToolStrip();
			toolStrip.GripStyle = ToolStripGripStyle.Hidden;
			toolStrip.Items.Add(new ToolStripButton("Print", null, delegate { this.Print(); }));
			toolStrip.Items.Add(new ToolStripButton("Page Setup", null, delegate { this.ShowPageSetup(); }));
			toolStrip.Items.Add(new ToolStripSeparator());
			toolStrip.Items.Add(new ToolStripLabel("Zoom:"));
			toolStrip.Items.Add(this.zoomBox);
			toolStrip.Items.Add(new ToolStripSeparator());
			toolStrip.Items.Add(this.previousButton);
			toolStrip.Items.Add(this.pageLabel);
			toolStrip.Items.Add(this.nextButton);
			toolStrip.Items.Add(new ToolStripSeparator());
			toolStrip.Items.Add(new ToolStripButton("Close", null, delegate { this.Close(); }));
			this.Controls.Add(this.pageArea);
			this.Controls.Add(toolStrip);
		}

		/// <summary>Raises Load (where callers give the document and zoom), then prints the pages and shows the first at the zoom.</summary>
		protected override void OnLoad(EventArgs e)
		{
			base.OnLoad(e);
			int percent = (int)Math.Round(this.PreviewSettings.Zoom * 100);
			if (this.zoomBox.Items.IndexOf(percent + "%") < 0)
				this.zoomBox.Items.Add(percent + "%");
			this.zoomBox.SelectedItem = percent + "%";
			this.PrintPages();
		}

		private void PrintPages()
		{
			foreach (Image page in this.pages)
				page.Dispose();
			UltraPrintDocument document = this.Document as UltraPrintDocument;
			this.pages = document == null ? new List<Image>() : document.PrintToImages();
			this.ShowPage(0);
		}

		private void ShowPage(int index)
		{
			this.pageIndex = Math.Max(0, Math.Min(index, this.pages.Count - 1));
			this.pageBox.Image = this.pages.Count == 0 ? null : this.pages[this.pageIndex];
			this.pageBox.Visible = this.pages.Count > 0;
			this.pageLabel.Text = this.pages.Count == 0 ? "No pages" : "Page " + (this.pageIndex + 1) + " of " + this.pages.Count;
			this.previousButton.Enabled = this.pageIndex > 0;
			this.nextButton.Enabled = this.pageIndex < this.pages.Count - 1;
			this.PlacePage();
		}

		/// <summary>Sizes the page to the zoom and centres it in the page area (scrolling where it is larger).</summary>
		private void PlacePage()
		{
			if (this.pageBox.Image == null)
				return;
			Size size = new Size((int)(this.pageBox.Image.Width * this.PreviewSettings.Zoom), (int)(this.pageBox.Image.Height * this.PreviewSettings.Zoom));
			Point scroll = this.pageArea.AutoScrollPosition;
			this.pageBox.Bounds = new Rectangle(Math.Max(10, (this.pageArea.ClientSize.Width - size.Width) / 2) + scroll.X, 10 + scroll.Y, size.Width, size.Height);
			this.pageArea.AutoScrollMinSize = new Size(size.Width + 20, size.Height + 20);
		}

		/// <summary>Page Up and Page Down go to the previous and next page.</summary>
		protected override void OnKeyDown(KeyEventArgs e)
		{
			base.OnKeyDown(e);
			if (e.KeyCode == Keys.PageDown || e.KeyCode == Keys.PageUp)
			{
				this.ShowPage(this.pageIndex + (e.KeyCode == Keys.PageDown ? 1 : -1));
				e.Handled = true;
			}
		}

		/// <summary>Prints the document on the printer; without one, says so.</summary>
		private void Print()
		{
			try
			{
				this.Document.Print();
			}
			catch (InvalidPrinterException ex)
			{
				MessageBox.Show(this, ex.Message, this.Text);
			}
		}

		/// <summary>Raises PageSetupDialogDisplaying; unless a handler cancels, shows the page setup dialog and previews again after OK.</summary>
		private void ShowPageSetup()
		{
			PageSetupDialogDisplayingEventArgs e = new PageSetupDialogDisplayingEventArgs();
			if (this.PageSetupDialogDisplaying != null)
				this.PageSetupDialogDisplaying(this, e);
			if (e.Cancel)
				return;
			using (PageSetupDialog dialog = new PageSetupDialog { Document = this.Document })
				if (dialog.ShowDialog(this) == DialogResult.OK)
					this.PrintPages();
		}

		public UltraPrintPreviewDialog(IContainer container) : this()
		{
			if (container != null)
				container.Add(this);
		}
	}
}
