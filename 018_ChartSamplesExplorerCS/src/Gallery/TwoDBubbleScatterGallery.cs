/*
 * Shows a gallery of two chart thumbnails, scatter and bubble. Each is a white panel holding a
 * picture box and a caption label. InitializeComponent wires both controls of each panel to shared
 * hover and click handlers, and Load fills the pictures from image files under Config.ImagePath.
 * Clicking a picture or its caption sends the picture box's Tag ("ScatterChart" or "BubbleChart")
 * to Config.ActivateSampleNode with the MDI parent.
 */
using System;
using System.Drawing;
using System.ComponentModel;
using System.Windows.Forms;

namespace ChartSamplesExplorerCS.Gallery
{
	public class TwoDBubbleScatterGallery : System.Windows.Forms.Form
	{
		#region Member Variables

		
		private System.Windows.Forms.Panel panel1;
		private Infragistics.Win.UltraWinEditors.UltraPictureBox ultraPictureBox1;
		private System.Windows.Forms.Label label10;
		private System.Windows.Forms.Panel panel2;
		private Infragistics.Win.UltraWinEditors.UltraPictureBox ultraPictureBox2;
		private System.Windows.Forms.Label label1;
		/// <summary>
		/// InitializeComponent never assigns this, so it stays null and the check in Dispose skips
		/// it.
		/// </summary>
		private System.ComponentModel.Container components = null;

		#endregion //Member Variables

		#region Constructor

		public TwoDBubbleScatterGallery()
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
				// Releases the two pictures loaded in Load, after the container check and before
				// the base form disposes its child controls.
				GalleryControls.DisposeImages(this.ultraPictureBox1, this.ultraPictureBox2);
			}
			base.Dispose( disposing );
		}

		#endregion //Dispose

		#region InitializeComponent

		/// <summary>
		/// No layout manager is used here; each panel's position and size come from the form's
		/// resources through ApplyResources.
		/// </summary>
		private void InitializeComponent()
		{
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(TwoDBubbleScatterGallery));
            this.panel1 = new System.Windows.Forms.Panel();
            this.ultraPictureBox1 = new Infragistics.Win.UltraWinEditors.UltraPictureBox();
            this.label10 = new System.Windows.Forms.Label();
            this.panel2 = new System.Windows.Forms.Panel();
            this.ultraPictureBox2 = new Infragistics.Win.UltraWinEditors.UltraPictureBox();
            this.label1 = new System.Windows.Forms.Label();
            this.panel1.SuspendLayout();
            this.panel2.SuspendLayout();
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
            this.ultraPictureBox1.Tag = "ScatterChart";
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
            this.ultraPictureBox2.Tag = "BubbleChart";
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
            // TwoDBubbleScatterGallery
            // 
            resources.ApplyResources(this, "$this");
            this.BackColor = System.Drawing.Color.White;
            this.Controls.Add(this.panel2);
            this.Controls.Add(this.panel1);
            this.Name = "TwoDBubbleScatterGallery";
            this.Load += new System.EventHandler(this.TwoDBubbleScatterGallery_Load);
            this.panel1.ResumeLayout(false);
            this.panel2.ResumeLayout(false);
            this.ResumeLayout(false);

		}
		#endregion //InitializeComponent


		#region Form_Load

		private void TwoDBubbleScatterGallery_Load(object sender, System.EventArgs e)
		{
			// A missing file makes FromFile throw; because Bubble.png is read first, a missing
			// Bubble.png leaves both boxes empty.
			this.ultraPictureBox2.Image = System.Drawing.Image.FromFile(Config.ImagePath + @"/Gallery/Bubble.png");
			this.ultraPictureBox1.Image = System.Drawing.Image.FromFile(Config.ImagePath + @"/Gallery/Scatter.png");

		}

		#endregion //Form_Load

		#region event handlers

		private void picturepanel_MouseEnter(object sender, System.EventArgs e)
		{
			Cursor = Cursors.Hand;
			if(sender is Infragistics.Win.UltraWinEditors.UltraPictureBox)
			{
				// Casting Parent to Panel requires both controls to sit directly in a Panel, as
				// InitializeComponent places them. Every picture box and label in that panel turns
				// blue, so the picture and its caption highlight together.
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
			// Undoes MouseEnter, putting back the default cursor, black text and a regular label
			// font.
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
			// A label sender resolves to the picture box sharing its panel; if there were several,
			// the last one found would win.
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
			if(picbox != null)
			{
				try
				{
					// A Tag that is null, or an activation that fails, ends in a message box over
					// this form instead of an unhandled exception.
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
