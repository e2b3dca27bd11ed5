/*
 * Shows a gallery of four chart thumbnails, each a white panel holding a picture box and a caption
 * label, with a flow layout manager arranging the panels. InitializeComponent builds the panels
 * and wires every picture box and label to the same three handlers. The Load handler then reads
 * the thumbnail images from files under Config.ImagePath. Hovering either control in a panel
 * highlights both, and clicking either passes the picture box's Tag string to
 * Config.ActivateSampleNode together with the form's MDI parent.
 */
using System;
using System.Drawing;
using System.ComponentModel;
using System.Windows.Forms;

namespace ChartSamplesExplorerCS.Gallery
{
	public class TwoDBarColumnGallery : System.Windows.Forms.Form
	{
		#region Member Variables

		
		private System.Windows.Forms.Panel panel1;
		private Infragistics.Win.UltraWinEditors.UltraPictureBox ultraPictureBox1;
		private System.Windows.Forms.Label label10;
		private System.Windows.Forms.Panel panel2;
		private Infragistics.Win.UltraWinEditors.UltraPictureBox ultraPictureBox2;
		private System.Windows.Forms.Label label1;
		private System.Windows.Forms.Panel panel3;
		private Infragistics.Win.UltraWinEditors.UltraPictureBox ultraPictureBox3;
		private System.Windows.Forms.Label label2;
		private System.Windows.Forms.Panel panel4;
		private Infragistics.Win.UltraWinEditors.UltraPictureBox ultraPictureBox4;
		private System.Windows.Forms.Label label3;
		private Infragistics.Win.Misc.UltraFlowLayoutManager ultraFlowLayoutManager1;
        /// <summary>
        /// Passed to the flow layout manager's constructor in InitializeComponent and disposed in
        /// Dispose.
        /// </summary>
        private System.ComponentModel.IContainer components;

		#endregion //Member Variables

		#region Constructor

		public TwoDBarColumnGallery()
		{
			

			InitializeComponent();

			
		}

		#endregion //Constructor

		#region Dispose

		// Clean up any resources being used.
		protected override void Dispose( bool disposing )
		{
			if( disposing )
			{
				if (components != null) 
				{
					components.Dispose();
				}
				// The pictures were loaded from files in Load, so they are this form's to dispose.
				GalleryControls.DisposeImages(this.ultraPictureBox1, this.ultraPictureBox2, this.ultraPictureBox3, this.ultraPictureBox4);
			}
			base.Dispose( disposing );
		}

		#endregion //Dispose

		#region InitializeComponent

		/// <summary>
		/// Layout is suspended on the form and every panel until all properties are set, and sizes
		/// and positions come from the form's resources through ApplyResources.
		/// </summary>
		private void InitializeComponent()
		{
            this.components = new System.ComponentModel.Container();
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(TwoDBarColumnGallery));
            this.panel1 = new System.Windows.Forms.Panel();
            this.ultraPictureBox1 = new Infragistics.Win.UltraWinEditors.UltraPictureBox();
            this.label10 = new System.Windows.Forms.Label();
            this.panel2 = new System.Windows.Forms.Panel();
            this.ultraPictureBox2 = new Infragistics.Win.UltraWinEditors.UltraPictureBox();
            this.label1 = new System.Windows.Forms.Label();
            this.panel3 = new System.Windows.Forms.Panel();
            this.ultraPictureBox3 = new Infragistics.Win.UltraWinEditors.UltraPictureBox();
            this.label2 = new System.Windows.Forms.Label();
            this.panel4 = new System.Windows.Forms.Panel();
            this.ultraPictureBox4 = new Infragistics.Win.UltraWinEditors.UltraPictureBox();
            this.label3 = new System.Windows.Forms.Label();
            this.ultraFlowLayoutManager1 = new Infragistics.Win.Misc.UltraFlowLayoutManager(this.components);
            this.panel1.SuspendLayout();
            this.panel2.SuspendLayout();
            this.panel3.SuspendLayout();
            this.panel4.SuspendLayout();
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
            this.ultraPictureBox1.ScaleImage = Infragistics.Win.ScaleImage.Always;
            this.ultraPictureBox1.Tag = "BarChart";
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
            // panel2
            // 
            this.panel2.BackColor = System.Drawing.Color.White;
            this.panel2.Controls.Add(this.ultraPictureBox2);
            this.panel2.Controls.Add(this.label1);
            resources.ApplyResources(this.panel2, "panel2");
            this.panel2.Name = "panel2";
            // 
            // ultraPictureBox2
            // 
            resources.ApplyResources(this.ultraPictureBox2, "ultraPictureBox2");
            this.ultraPictureBox2.BackColor = System.Drawing.Color.White;
            this.ultraPictureBox2.BorderShadowColor = System.Drawing.Color.Empty;
            this.ultraPictureBox2.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid;
            this.ultraPictureBox2.Name = "ultraPictureBox2";
            this.ultraPictureBox2.ScaleImage = Infragistics.Win.ScaleImage.Always;
            this.ultraPictureBox2.Tag = "ColumnChart";
            this.ultraPictureBox2.Click += new System.EventHandler(this.picturepanel_Click);
            this.ultraPictureBox2.MouseEnter += new System.EventHandler(this.picturepanel_MouseEnter);
            this.ultraPictureBox2.MouseLeave += new System.EventHandler(this.picturepanel_MouseLeave);
            // 
            // label1
            // 
            this.label1.BackColor = System.Drawing.Color.White;
            resources.ApplyResources(this.label1, "label1");
            this.label1.Name = "label1";
            this.label1.Click += new System.EventHandler(this.picturepanel_Click);
            this.label1.MouseEnter += new System.EventHandler(this.picturepanel_MouseEnter);
            this.label1.MouseLeave += new System.EventHandler(this.picturepanel_MouseLeave);
            // 
            // panel3
            // 
            this.panel3.BackColor = System.Drawing.Color.White;
            this.panel3.Controls.Add(this.ultraPictureBox3);
            this.panel3.Controls.Add(this.label2);
            resources.ApplyResources(this.panel3, "panel3");
            this.panel3.Name = "panel3";
            // 
            // ultraPictureBox3
            // 
            resources.ApplyResources(this.ultraPictureBox3, "ultraPictureBox3");
            this.ultraPictureBox3.BackColor = System.Drawing.Color.White;
            this.ultraPictureBox3.BorderShadowColor = System.Drawing.Color.Empty;
            this.ultraPictureBox3.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid;
            this.ultraPictureBox3.Name = "ultraPictureBox3";
            this.ultraPictureBox3.ScaleImage = Infragistics.Win.ScaleImage.Always;
            this.ultraPictureBox3.Tag = "StackedBarChart";
            this.ultraPictureBox3.Click += new System.EventHandler(this.picturepanel_Click);
            this.ultraPictureBox3.MouseEnter += new System.EventHandler(this.picturepanel_MouseEnter);
            this.ultraPictureBox3.MouseLeave += new System.EventHandler(this.picturepanel_MouseLeave);
            // 
            // label2
            // 
            this.label2.BackColor = System.Drawing.Color.White;
            resources.ApplyResources(this.label2, "label2");
            this.label2.Name = "label2";
            this.label2.Click += new System.EventHandler(this.picturepanel_Click);
            this.label2.MouseEnter += new System.EventHandler(this.picturepanel_MouseEnter);
            this.label2.MouseLeave += new System.EventHandler(this.picturepanel_MouseLeave);
            // 
            // panel4
            // 
            this.panel4.BackColor = System.Drawing.Color.White;
            this.panel4.Controls.Add(this.ultraPictureBox4);
            this.panel4.Controls.Add(this.label3);
            resources.ApplyResources(this.panel4, "panel4");
            this.panel4.Name = "panel4";
            // 
            // ultraPictureBox4
            // 
            resources.ApplyResources(this.ultraPictureBox4, "ultraPictureBox4");
            this.ultraPictureBox4.BackColor = System.Drawing.Color.White;
            this.ultraPictureBox4.BorderShadowColor = System.Drawing.Color.Empty;
            this.ultraPictureBox4.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid;
            this.ultraPictureBox4.Name = "ultraPictureBox4";
            this.ultraPictureBox4.ScaleImage = Infragistics.Win.ScaleImage.Always;
            this.ultraPictureBox4.Tag = "StackedColumnChart";
            this.ultraPictureBox4.Click += new System.EventHandler(this.picturepanel_Click);
            this.ultraPictureBox4.MouseEnter += new System.EventHandler(this.picturepanel_MouseEnter);
            this.ultraPictureBox4.MouseLeave += new System.EventHandler(this.picturepanel_MouseLeave);
            // 
            // label3
            // 
            this.label3.BackColor = System.Drawing.Color.White;
            resources.ApplyResources(this.label3, "label3");
            this.label3.Name = "label3";
            this.label3.Click += new System.EventHandler(this.picturepanel_Click);
            this.label3.MouseEnter += new System.EventHandler(this.picturepanel_MouseEnter);
            this.label3.MouseLeave += new System.EventHandler(this.picturepanel_MouseLeave);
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
            // TwoDBarColumnGallery
            // 
            resources.ApplyResources(this, "$this");
            this.BackColor = System.Drawing.Color.White;
            this.Controls.Add(this.panel4);
            this.Controls.Add(this.panel3);
            this.Controls.Add(this.panel2);
            this.Controls.Add(this.panel1);
            this.Name = "TwoDBarColumnGallery";
            this.Load += new System.EventHandler(this.TwoDBarColumnGallery_Load);
            this.panel1.ResumeLayout(false);
            this.panel2.ResumeLayout(false);
            this.panel3.ResumeLayout(false);
            this.panel4.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.ultraFlowLayoutManager1)).EndInit();
            this.ResumeLayout(false);

		}
		#endregion //InitializeComponent

		#region Form_Load

		/// <summary>
		/// Each file matches the Tag of its box, for example StackedBar.png for ultraPictureBox3
		/// tagged "StackedBarChart". If a file is missing, FromFile throws, and the boxes assigned
		/// after it stay empty.
		/// </summary>
		private void TwoDBarColumnGallery_Load(object sender, System.EventArgs e)
		{
			this.ultraPictureBox4.Image = Image.FromFile(Config.ImagePath + @"/Gallery/StackedColumn.png");
			this.ultraPictureBox3.Image = Image.FromFile(Config.ImagePath + @"/Gallery/StackedBar.png");
			this.ultraPictureBox2.Image = Image.FromFile(Config.ImagePath + @"/Gallery/Column.png");
			this.ultraPictureBox1.Image = Image.FromFile(Config.ImagePath + @"/Gallery/Bar.png");

		}

		#endregion //Form_Load

		#region event handlers

		private void picturepanel_MouseEnter(object sender, System.EventArgs e)
		{
			// This is the form's Cursor, so the hand shows over the whole form until MouseLeave
			// resets it.
			Cursor = Cursors.Hand;
			if(sender is Infragistics.Win.UltraWinEditors.UltraPictureBox)
			{
				// The cast to Panel relies on each picture box and label sitting directly in a
				// Panel, as InitializeComponent arranges; any other parent would throw
				// InvalidCastException. Every sibling is restyled, so entering either the picture
				// or the caption highlights the pair together.
				foreach(Control control in ((Panel)(((Infragistics.Win.UltraWinEditors.UltraPictureBox)sender)).Parent).Controls)
				{
					if(control is Infragistics.Win.UltraWinEditors.UltraPictureBox)
					{
						((Infragistics.Win.UltraWinEditors.UltraPictureBox)control).Appearance.ForeColor = Color.Blue;
					}
					if(control is System.Windows.Forms.Label)
					{
						Label l = (Label)control;
						l.ForeColor = Color.Blue;
						GalleryControls.SetLabelFont(l, FontStyle.Underline);
					}
				}
			}
			// Same restyling as above, reached when the pointer enters a caption label instead of
			// a picture.
			if(sender is System.Windows.Forms.Label)
			{
				foreach(Control control in ((Panel)(((Label)sender)).Parent).Controls)
				{
					if(control is Infragistics.Win.UltraWinEditors.UltraPictureBox)
					{
						((Infragistics.Win.UltraWinEditors.UltraPictureBox)control).Appearance.ForeColor = Color.Blue;
					}
					if(control is System.Windows.Forms.Label)
					{
						Label l = (Label)control;
						l.ForeColor = Color.Blue;
						GalleryControls.SetLabelFont(l, FontStyle.Underline);
					}
				}
			}
			
			
		}

		private void picturepanel_MouseLeave(object sender, System.EventArgs e)
		{
			// Mirrors MouseEnter exactly, restoring black text and a regular font on both controls
			// of the panel.
			Cursor = Cursors.Default;
			if(sender is Infragistics.Win.UltraWinEditors.UltraPictureBox)
			{
				foreach(Control control in ((Panel)(((Infragistics.Win.UltraWinEditors.UltraPictureBox)sender)).Parent).Controls)
				{
					if(control is Infragistics.Win.UltraWinEditors.UltraPictureBox)
					{
						((Infragistics.Win.UltraWinEditors.UltraPictureBox)control).Appearance.ForeColor = Color.Black;
					}
					if(control is System.Windows.Forms.Label)
					{
						Label l = (Label)control;
						l.ForeColor = Color.Black;
						GalleryControls.SetLabelFont(l, FontStyle.Regular);
					}
				}
			}
			if(sender is System.Windows.Forms.Label)
			{
				foreach(Control control in ((Panel)(((Label)sender)).Parent).Controls)
				{
					if(control is Infragistics.Win.UltraWinEditors.UltraPictureBox)
					{
						((Infragistics.Win.UltraWinEditors.UltraPictureBox)control).Appearance.ForeColor = Color.Black;
					}
					if(control is System.Windows.Forms.Label)
					{
						Label l = (Label)control;
						l.ForeColor = Color.Black;
						GalleryControls.SetLabelFont(l, FontStyle.Regular);
					}
				}
			}
		}

		private void picturepanel_Click(object sender, System.EventArgs e)
		{
			Infragistics.Win.UltraWinEditors.UltraPictureBox picbox = null;
			// For a label, the loop keeps the last picture box among its siblings; each panel here
			// holds exactly one, so that is the panel's thumbnail.
			if(sender is Label)
			{
				foreach(Control control in ((Label)sender).Parent.Controls)
				{
					if(control is Infragistics.Win.UltraWinEditors.UltraPictureBox)
					{
						picbox = (Infragistics.Win.UltraWinEditors.UltraPictureBox)control;
					}
				}

			}
			else if (sender is Infragistics.Win.UltraWinEditors.UltraPictureBox)
			{
				picbox = (Infragistics.Win.UltraWinEditors.UltraPictureBox)sender;
			}
			// picbox stays null for any other sender type, and then the click does nothing.
			if(picbox != null)
			{
				try
				{
					// Any exception from activation, including a null Tag, is caught and shown in
					// a message box owned by this form, so it does not escape the click handler.
					Config.ActivateSampleNode(picbox.Tag.ToString(),this.MdiParent);
				}
				catch(Exception ex)
				{
					MessageBox.Show(this,ex.Message);
				}
			}
		}

		#endregion //event handlers

	}
}
