/*
 * Shows a white form with three clickable thumbnails for the pie, concentric doughnut and doughnut
 * samples, each a panel pairing a picture box with a caption label and centered by a flow layout
 * manager. The images are read from files in Load and released in Dispose. Hovering over either
 * control of a panel highlights both in blue with an underlined caption, and leaving restores
 * black and regular text. A click hands the panel's picture box Tag, with MdiParent, to
 * Config.ActivateSampleNode.
 */
using System;
using System.ComponentModel;
using System.Windows.Forms;
using Infragistics.Win.UltraWinGrid;
using Infragistics.Win.UltraWinTree;
using Infragistics.Win.Misc;
using Infragistics.Win.Layout;
using Infragistics.Win.UltraWinExplorerBar;
using Infragistics.Win.UltraWinTabControl;
using Infragistics.Win.UltraWinEditors;
using System.Drawing;
using Infragistics.Win.UltraWinDock;
using Infragistics.Win.UltraWinToolbars;
using Infragistics.Win.UltraWinTabbedMdi;
using Infragistics.Win.Printing;

namespace ChartSamplesExplorerCS.Gallery
{
	/// <summary>
	/// Gallery of the pie and doughnut chart samples.
	/// </summary>
	public class TwoDPieDoughnutGallery : System.Windows.Forms.Form
	{
        /// <summary>
        /// Panels pair ultraPictureBox1 with label10, ultraPictureBox2 with label1, and
        /// ultraPictureBox3 with label2; the handlers rely on each picture box and its label
        /// sharing one parent.
        /// </summary>
        private System.Windows.Forms.Panel panel1;
        private Infragistics.Win.UltraWinEditors.UltraPictureBox ultraPictureBox1;
        private System.Windows.Forms.Label label10;
        private System.Windows.Forms.Panel panel2;
        private Infragistics.Win.UltraWinEditors.UltraPictureBox ultraPictureBox2;
        private System.Windows.Forms.Label label1;
        private System.Windows.Forms.Panel panel3;
        private Infragistics.Win.UltraWinEditors.UltraPictureBox ultraPictureBox3;
        private System.Windows.Forms.Label label2;
        /// <summary>
        /// Owned by components, so it is disposed with them; its ContainerControl is the form, so
        /// it lays out the three panels.
        /// </summary>
        private Infragistics.Win.Misc.UltraFlowLayoutManager ultraFlowLayoutManager1;
		/// <summary>
		/// Required designer variable.
		/// </summary>
		private System.ComponentModel.IContainer components;

		public TwoDPieDoughnutGallery()
		{

			//
			// Required for Windows Form Designer support
			//
			InitializeComponent();

		}
		/// <summary>
		/// Clean up any resources being used.
		/// </summary>
		protected override void Dispose( bool disposing )
		{
			// When disposing is false, only base cleanup runs and the managed objects are left
			// alone.
			if( disposing )
			{
                if (components != null)
                {
                    components.Dispose();
                }
				// The pictures were loaded from files in Load, so they are this form's to dispose.
				GalleryControls.DisposeImages(this.ultraPictureBox1, this.ultraPictureBox2, this.ultraPictureBox3);
			}
			base.Dispose( disposing );
		}

		#region Windows Form Designer generated code
		/// <summary>
		/// Required method for Designer support - do not modify
		/// the contents of this method with the code editor.
		/// </summary>
		private void InitializeComponent()
		{
            this.components = new System.ComponentModel.Container();
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(TwoDPieDoughnutGallery));
            this.panel1 = new System.Windows.Forms.Panel();
            this.ultraPictureBox1 = new Infragistics.Win.UltraWinEditors.UltraPictureBox();
            this.label10 = new System.Windows.Forms.Label();
            this.panel2 = new System.Windows.Forms.Panel();
            this.ultraPictureBox2 = new Infragistics.Win.UltraWinEditors.UltraPictureBox();
            this.label1 = new System.Windows.Forms.Label();
            this.panel3 = new System.Windows.Forms.Panel();
            this.ultraPictureBox3 = new Infragistics.Win.UltraWinEditors.UltraPictureBox();
            this.label2 = new System.Windows.Forms.Label();
            this.ultraFlowLayoutManager1 = new Infragistics.Win.Misc.UltraFlowLayoutManager(this.components);
            this.panel1.SuspendLayout();
            this.panel2.SuspendLayout();
            this.panel3.SuspendLayout();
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
            this.ultraPictureBox1.ScaleImage = Infragistics.Win.ScaleImage.UpOnly;
            this.ultraPictureBox1.Tag = "PieChart";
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
            this.ultraPictureBox2.ScaleImage = Infragistics.Win.ScaleImage.UpOnly;
            this.ultraPictureBox2.Tag = "ConcentricDoughnutChart";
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
            this.ultraPictureBox3.ScaleImage = Infragistics.Win.ScaleImage.UpOnly;
            this.ultraPictureBox3.Tag = "DoughnutChart";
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
            // ultraFlowLayoutManager1
            // 
            this.ultraFlowLayoutManager1.ContainerControl = this;
            this.ultraFlowLayoutManager1.HorizontalAlignment = Infragistics.Win.Layout.DefaultableFlowLayoutAlignment.Center;
            this.ultraFlowLayoutManager1.Margins.Bottom = 5;
            this.ultraFlowLayoutManager1.Margins.Left = 5;
            this.ultraFlowLayoutManager1.Margins.Right = 5;
            this.ultraFlowLayoutManager1.Margins.Top = 5;
            this.ultraFlowLayoutManager1.VerticalAlignment = Infragistics.Win.Layout.DefaultableFlowLayoutAlignment.Center;
            // 
            // TwoDPieDoughnutGallery
            // 
            resources.ApplyResources(this, "$this");
            this.BackColor = System.Drawing.Color.White;
            this.Controls.Add(this.panel3);
            this.Controls.Add(this.panel2);
            this.Controls.Add(this.panel1);
            this.Name = "TwoDPieDoughnutGallery";
            this.Load += new System.EventHandler(this.TwoDPieDoughnutGallery_Load);
            this.panel1.ResumeLayout(false);
            this.panel2.ResumeLayout(false);
            this.panel3.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.ultraFlowLayoutManager1)).EndInit();
            this.ResumeLayout(false);

        }
		#endregion

        private void TwoDPieDoughnutGallery_Load(object sender, EventArgs e)
        {
            // The load order differs from the panel order but is harmless, since each image goes
            // to a named field. Any exception from Image.FromFile escapes this handler.
            ultraPictureBox2.Image = Image.FromFile(Config.ImagePath + "/Gallery/ConcentricDoughnut.png");
            ultraPictureBox3.Image = Image.FromFile(Config.ImagePath + "/Gallery/Doughnut.png");
            ultraPictureBox1.Image = Image.FromFile(Config.ImagePath + "/Gallery/Pie.png");
        }

        #region picturepanel_MouseEnter
        /// <summary>
        /// The sender may be a picture box or a label, and both branches run the same loop over the
        /// parent Panel's controls, so the pair lights up as one unit. For example, entering
        /// ultraPictureBox3 reaches panel3 and turns ultraPictureBox3 and label2 blue, underlining
        /// label2. The sender's parent must be a Panel for the cast to succeed.
        /// </summary>
        private void picturepanel_MouseEnter(object sender, EventArgs e)
        {
            this.Cursor = Cursors.Hand;

            if (sender is UltraPictureBox)
            {
                foreach (System.Windows.Forms.Control C in ((Panel)((UltraPictureBox)sender).Parent).Controls)
                {
                    if (C is UltraPictureBox)
                    {
                        UltraPictureBox upb = (UltraPictureBox)C;
                        upb.Appearance.ForeColor = Color.Blue;
                    }

                    if (C is Label)
                    {
                        Label l = (Label)C;
                        l.ForeColor = Color.Blue;
                        GalleryControls.SetLabelFont(l, FontStyle.Underline);
                    }
                }
            }
            if (sender is Label)
            {
                foreach (System.Windows.Forms.Control C in ((Panel)((Label)sender).Parent).Controls)
                {
                    if (C is UltraPictureBox)
                    {
                        UltraPictureBox upb = (UltraPictureBox)C;
                        upb.Appearance.ForeColor = Color.Blue;
                    }

                    if (C is Label)
                    {
                        Label l = (Label)C;
                        l.ForeColor = Color.Blue;
                        GalleryControls.SetLabelFont(l, FontStyle.Underline);
                    }
                }
            }
        }
        #endregion

        #region picturepanel_MouseLeave
        /// <summary>
        /// Undoes picturepanel_MouseEnter for every control in the sender's panel: colors go back
        /// to black, the caption font to FontStyle.Regular, and the form cursor to the default.
        /// </summary>
        private void picturepanel_MouseLeave(object sender, EventArgs e)
        {
            this.Cursor = Cursors.Default;

            if (sender is UltraPictureBox)
            {
                foreach (System.Windows.Forms.Control C in ((Panel)((UltraPictureBox)sender).Parent).Controls)
                {
                    if (C is UltraPictureBox)
                    {
                        UltraPictureBox upb = (UltraPictureBox)C;
                        upb.Appearance.ForeColor = Color.Black;
                    }

                    if (C is Label)
                    {
                        Label l = (Label)C;
                        l.ForeColor = Color.Black;
                        GalleryControls.SetLabelFont(l, FontStyle.Regular);
                    }
                }
            }
            if (sender is Label)
            {
                foreach (System.Windows.Forms.Control C in ((Panel)((Label)sender).Parent).Controls)
                {
                    if (C is UltraPictureBox)
                    {
                        UltraPictureBox upb = (UltraPictureBox)C;
                        upb.Appearance.ForeColor = Color.Black;
                    }

                    if (C is Label)
                    {
                        Label l = (Label)C;
                        l.ForeColor = Color.Black;
                        GalleryControls.SetLabelFont(l, FontStyle.Regular);
                    }
                }
            }
        }
        #endregion

        #region picturepanel_Click
        /// <summary>
        /// Finds the picture box behind the click. For a label it takes the last UltraPictureBox
        /// among its parent's controls, which is that panel's only one; for a picture box it is the
        /// sender. Any other sender leaves u null and nothing is activated.
        /// </summary>
        private void picturepanel_Click(object sender, EventArgs e)
        {
            UltraPictureBox u = null;
            if (sender is Label)
            {
                foreach (System.Windows.Forms.Control C in ((Label)sender).Parent.Controls)
                {
                    if (C is UltraPictureBox)
                    {
                        u = (UltraPictureBox)C;
                    }
                }
            }
            else if (sender is UltraPictureBox)
            {
                u = (UltraPictureBox)sender;
            }
            if (u != null)
            {
                try
                {
                    // The Tag strings come from InitializeComponent, so clicking label10 passes
                    // "PieChart" and clicking label1 passes "ConcentricDoughnutChart".
                    Config.ActivateSampleNode(u.Tag.ToString(), MdiParent);
                }
                catch (Exception ex2)
                {
                    // Failures, including a null Tag, are shown to the user with this form as
                    // owner instead of escaping the click handler.
                    MessageBox.Show(this, ex2.Message);
                }
            }
        }
        #endregion

        
	}
}
