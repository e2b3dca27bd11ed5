/*
 * Shows a white form with two clickable thumbnails, each a panel holding a picture box and a
 * caption label, centered by a flow layout manager. Load reads the pyramid and funnel images, and
 * Dispose releases them. All picture boxes and labels share three handlers. Entering a thumbnail
 * highlights its whole panel, leaving restores it, and a click passes the panel's picture box Tag
 * to Config.ActivateSampleNode with this form's MdiParent.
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
	/// Gallery of the funnel and pyramid chart samples.
	/// </summary>
	public class TwoDFunnelPyramidGallery : System.Windows.Forms.Form
	{
        /// <summary>
        /// panel2 pairs ultraPictureBox2 with label1 and panel3 pairs ultraPictureBox3 with label2;
        /// the handlers find a control's partner only through this shared parent.
        /// </summary>
        private System.Windows.Forms.Panel panel2;
        private Infragistics.Win.UltraWinEditors.UltraPictureBox ultraPictureBox2;
        private System.Windows.Forms.Label label1;
        private System.Windows.Forms.Panel panel3;
        private Infragistics.Win.UltraWinEditors.UltraPictureBox ultraPictureBox3;
        private System.Windows.Forms.Label label2;
        /// <summary>
        /// Built on the components container, so components.Dispose releases it; it centers the
        /// form's panels both ways with margins of 5 on every side.
        /// </summary>
        private Infragistics.Win.Misc.UltraFlowLayoutManager ultraFlowLayoutManager1;
		/// <summary>
		/// Required designer variable.
		/// </summary>
		private System.ComponentModel.IContainer components;

		public TwoDFunnelPyramidGallery()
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
			if( disposing )
			{
                if (components != null)
                {
                    components.Dispose();
                }
				// The pictures were loaded from files in Load, so they are this form's to dispose.
				GalleryControls.DisposeImages(this.ultraPictureBox2, this.ultraPictureBox3);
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
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(TwoDFunnelPyramidGallery));
            this.panel2 = new System.Windows.Forms.Panel();
            this.ultraPictureBox2 = new Infragistics.Win.UltraWinEditors.UltraPictureBox();
            this.label1 = new System.Windows.Forms.Label();
            this.panel3 = new System.Windows.Forms.Panel();
            this.ultraPictureBox3 = new Infragistics.Win.UltraWinEditors.UltraPictureBox();
            this.label2 = new System.Windows.Forms.Label();
            this.ultraFlowLayoutManager1 = new Infragistics.Win.Misc.UltraFlowLayoutManager(this.components);
            this.panel2.SuspendLayout();
            this.panel3.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.ultraFlowLayoutManager1)).BeginInit();
            this.SuspendLayout();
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
            this.ultraPictureBox2.Tag = "PyramidChart";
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
            this.ultraPictureBox3.Tag = "FunnelChart";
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
            // TwoDFunnelPyramidGallery
            // 
            resources.ApplyResources(this, "$this");
            this.BackColor = System.Drawing.Color.White;
            this.Controls.Add(this.panel3);
            this.Controls.Add(this.panel2);
            this.Name = "TwoDFunnelPyramidGallery";
            this.Load += new System.EventHandler(this.TwoDPieDoughnutGallery_Load);
            this.panel2.ResumeLayout(false);
            this.panel3.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.ultraFlowLayoutManager1)).EndInit();
            this.ResumeLayout(false);

        }
		#endregion

        private void TwoDPieDoughnutGallery_Load(object sender, EventArgs e)
        {
            // Each path is Config.ImagePath plus "/Gallery/<name>.png"; an exception from
            // Image.FromFile, such as for a missing file, propagates out of this Load handler.
            ultraPictureBox2.Image = Image.FromFile(Config.ImagePath + "/Gallery/Pyramid.png");
            ultraPictureBox3.Image = Image.FromFile(Config.ImagePath + "/Gallery/Funnel.png");
        }

        #region picturepanel_MouseEnter
        /// <summary>
        /// Whether the pointer enters the picture box or the label, the loop walks every control of
        /// their parent Panel, so both turn blue and the label is underlined together. For example,
        /// entering label1 reaches panel2 and colors ultraPictureBox2 and label1. The cast requires
        /// the sender's parent to be a Panel, as InitializeComponent arranges.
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
        /// Mirrors picturepanel_MouseEnter over the same parent panel, resetting colors to black
        /// and the label font to FontStyle.Regular, and putting back the default cursor on the
        /// form.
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
        /// A label click scans its parent's controls and keeps the last UltraPictureBox found, the
        /// only one in each panel; a picture box click uses the sender itself. If no picture box is
        /// found, u stays null and the click does nothing.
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
                    // The Tag is the sample key set in InitializeComponent, so clicking label2
                    // sends "FunnelChart".
                    Config.ActivateSampleNode(u.Tag.ToString(), MdiParent);
                }
                catch (Exception ex2)
                {
                    // Any exception from activation is reported in a message box owned by this
                    // form rather than leaving the click event.
                    MessageBox.Show(this, ex2.Message);
                }
            }
        }
        #endregion

        
    }
}
