namespace ChartSamplesExplorerCS.Gallery
{
	partial class TwoDFinancialGallery
	{
		/// <summary>
		/// Required designer variable.
		/// </summary>
		private System.ComponentModel.IContainer components = null;

		/// <summary>
		/// Clean up any resources being used.
		/// </summary>
		/// <param name="disposing">true if managed resources should be disposed; otherwise, false.</param>
		protected override void Dispose(bool disposing)
		{
			if (disposing && (components != null))
			{
				components.Dispose();
			}
			// The pictures were loaded from files in Load, so they are this form's to dispose.
			if (disposing)
			{
				GalleryControls.DisposeImages(this.ultraPictureBox1);
			}
			base.Dispose(disposing);
		}

		#region Windows Form Designer generated code

		/// <summary>
		/// Required method for Designer support - do not modify
		/// the contents of this method with the code editor.
		/// </summary>
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(TwoDFinancialGallery));
			this.panel1 = new System.Windows.Forms.Panel();
			this.ultraPictureBox1 = new Infragistics.Win.UltraWinEditors.UltraPictureBox();
			this.label10 = new System.Windows.Forms.Label();
			this.ultraFlowLayoutManager1 = new Infragistics.Win.Misc.UltraFlowLayoutManager(this.components);
			this.panel1.SuspendLayout();
			((System.ComponentModel.ISupportInitialize)(this.ultraFlowLayoutManager1)).BeginInit();
			this.SuspendLayout();
			// 
			// panel1
			// 
			this.panel1.BackColor = System.Drawing.Color.White;
			this.panel1.Controls.Add(this.ultraPictureBox1);
			this.panel1.Controls.Add(this.label10);
			resources.ApplyResources(this.panel1, "panel1");
			this.panel1.Name = "panel1";
			// 
			// ultraPictureBox1
			// 
			resources.ApplyResources(this.ultraPictureBox1, "ultraPictureBox1");
			this.ultraPictureBox1.BackColor = System.Drawing.Color.White;
			this.ultraPictureBox1.BorderShadowColor = System.Drawing.Color.Empty;
			this.ultraPictureBox1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid;
			this.ultraPictureBox1.Name = "ultraPictureBox1";
			this.ultraPictureBox1.ScaleImage = Infragistics.Win.ScaleImage.Never;
			this.ultraPictureBox1.Tag = "CandleChart";
			this.ultraPictureBox1.Click += new System.EventHandler(this.picturepanel_Click);
			this.ultraPictureBox1.MouseEnter += new System.EventHandler(this.picturepanel_MouseEnter);
			this.ultraPictureBox1.MouseLeave += new System.EventHandler(this.picturepanel_MouseLeave);
			// 
			// label10
			// 
			this.label10.BackColor = System.Drawing.Color.White;
			resources.ApplyResources(this.label10, "label10");
			this.label10.Name = "label10";
			this.label10.Click += new System.EventHandler(this.picturepanel_Click);
			this.label10.MouseEnter += new System.EventHandler(this.picturepanel_MouseEnter);
			this.label10.MouseLeave += new System.EventHandler(this.picturepanel_MouseLeave);
			// 
			// ultraFlowLayoutManager1
			// 
			this.ultraFlowLayoutManager1.ContainerControl = this;
			this.ultraFlowLayoutManager1.HorizontalAlignment = Infragistics.Win.Layout.DefaultableFlowLayoutAlignment.Near;
			this.ultraFlowLayoutManager1.Margins.Bottom = 5;
			this.ultraFlowLayoutManager1.Margins.Left = 5;
			this.ultraFlowLayoutManager1.Margins.Right = 5;
			this.ultraFlowLayoutManager1.Margins.Top = 5;
			this.ultraFlowLayoutManager1.VerticalAlignment = Infragistics.Win.Layout.DefaultableFlowLayoutAlignment.Near;
			// 
			// TwoDFinancialGallery
			// 
			resources.ApplyResources(this, "$this");
			this.BackColor = System.Drawing.Color.White;
			this.Controls.Add(this.panel1);
			this.Name = "TwoDFinancialGallery";
			this.Load += new System.EventHandler(TwoDFinancialGallery_Load);
			this.panel1.ResumeLayout(false);
			((System.ComponentModel.ISupportInitialize)(this.ultraFlowLayoutManager1)).EndInit();
			this.ResumeLayout(false);

		}

		#endregion

        private System.Windows.Forms.Panel panel1;
        private Infragistics.Win.UltraWinEditors.UltraPictureBox ultraPictureBox1;
        private System.Windows.Forms.Label label10;
        private Infragistics.Win.Misc.UltraFlowLayoutManager ultraFlowLayoutManager1;
	}
}
