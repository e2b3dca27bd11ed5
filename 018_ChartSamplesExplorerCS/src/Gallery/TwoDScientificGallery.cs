/*
 * Shows one clickable thumbnail, a picture box and its caption label inside a white panel, on a
 * form whose controls are placed by a flow layout manager. The thumbnail image is read from disk
 * when the form loads and released when the form is disposed. Pointing at either the picture or
 * the caption turns both blue, underlines the caption and shows a hand cursor; leaving turns them
 * black with regular text again. A click on either control passes the picture box's Tag string and
 * this form's MDI parent to Config.ActivateSampleNode, and any exception from that call is shown
 * in a message box.
 */
using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using Infragistics.Win.UltraWinEditors;
using Infragistics.Win.Misc;

namespace ChartSamplesExplorerCS.Gallery
{
    public class TwoDScientificGallery : Form
    {
        private Panel panel1;
        private UltraPictureBox ultraPictureBox1;
        private Label label10;
        private UltraFlowLayoutManager ultraFlowLayoutManager1;
        /// <summary>
        /// The flow layout manager is created with this container, so disposing the container in
        /// Dispose also disposes the layout manager.
        /// </summary>
        private IContainer components;

        #region Constructor
        public TwoDScientificGallery()
        {
            InitializeComponent();
        }
        #endregion 

        protected override void Dispose(bool disposing)
        {
            if (disposing && components != null)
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
        /// The picture box and the label are wired to the same three handlers, so hover and click
        /// act the same on either one. The picture box's Tag, PolarChart, is the key the click
        /// handler passes on.
        /// </summary>
        private void InitializeComponent()
        {
            this.components = new Container();
            ComponentResourceManager resources = new ComponentResourceManager(typeof(TwoDScientificGallery));
            this.panel1 = new Panel();
            this.ultraPictureBox1 = new UltraPictureBox();
            this.label10 = new Label();
            this.ultraFlowLayoutManager1 = new UltraFlowLayoutManager(this.components);
            this.panel1.SuspendLayout();
            ((ISupportInitialize)(this.ultraFlowLayoutManager1)).BeginInit();
            this.SuspendLayout();
            // 
            // panel1
            // 
            this.panel1.BackColor = Color.White;
            this.panel1.Controls.Add(this.ultraPictureBox1);
            this.panel1.Controls.Add(this.label10);
            resources.ApplyResources(this.panel1, "panel1");
            this.panel1.Name = "panel1";
            // 
            // ultraPictureBox1
            // 
            resources.ApplyResources(this.ultraPictureBox1, "ultraPictureBox1");
            this.ultraPictureBox1.BackColor = Color.White;
            this.ultraPictureBox1.BorderShadowColor = Color.Empty;
            this.ultraPictureBox1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid;
            this.ultraPictureBox1.Name = "ultraPictureBox1";
            this.ultraPictureBox1.ScaleImage = Infragistics.Win.ScaleImage.Never;
            this.ultraPictureBox1.Tag = "PolarChart";
            this.ultraPictureBox1.Click += new EventHandler(this.picturepanel_Click);
            this.ultraPictureBox1.MouseEnter += new EventHandler(this.picturepanel_MouseEnter);
            this.ultraPictureBox1.MouseLeave += new EventHandler(this.picturepanel_MouseLeave);
            // 
            // label10
            // 
            this.label10.BackColor = Color.White;
            resources.ApplyResources(this.label10, "label10");
            this.label10.Name = "label10";
            this.label10.Click += new EventHandler(this.picturepanel_Click);
            this.label10.MouseEnter += new EventHandler(this.picturepanel_MouseEnter);
            this.label10.MouseLeave += new EventHandler(this.picturepanel_MouseLeave);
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
            // TwoDScientificGallery
            // 
            resources.ApplyResources(this, "$this");
            this.BackColor = Color.White;
            this.Controls.Add(this.panel1);
            this.Name = "TwoDScientificGallery";
            this.Load += new EventHandler(this.TwoDScientificGallery_Load);
            this.panel1.ResumeLayout(false);
            ((ISupportInitialize)(this.ultraFlowLayoutManager1)).EndInit();
            this.ResumeLayout(false);
        }
        #endregion

        #region Events
        private void TwoDScientificGallery_Load(object sender, EventArgs e)
        {
            // The path is Config.ImagePath plus a fixed suffix. If the file cannot be read,
            // Image.FromFile throws out of this Load handler, because nothing here catches it.
            this.ultraPictureBox1.Image = Image.FromFile(Config.ImagePath + "/Gallery/Polar.png");            
        }

        private void picturepanel_MouseEnter(object sender, EventArgs e)
        {
            this.Cursor = Cursors.Hand;
            // Both branches below walk the sender's parent the same way. That parent must be a
            // Panel, because the cast throws for any other container.
            if (sender is UltraPictureBox)
            {
                foreach (Control c in ((Panel)((Control)sender).Parent).Controls)
                {
                    if (c is UltraPictureBox)
                    {
                        ((UltraPictureBox)c).Appearance.ForeColor = Color.Blue;
                    }
                    if (c is Label)
                    {
                        Label label = (Label)c;
                        label.ForeColor = Color.Blue;
                        // SetLabelFont is given the style to switch to. MouseLeave passes Regular
                        // to undo this change.
                        GalleryControls.SetLabelFont(label, FontStyle.Underline);
                    }
                }
            }
            if (sender is Label)
            {
                foreach (Control c in ((Panel)((Control)sender).Parent).Controls)
                {
                    if (c is UltraPictureBox)
                    {
                        ((UltraPictureBox)c).Appearance.ForeColor = Color.Blue;
                    }
                    if (c is Label)
                    {
                        Label label = (Label)c;
                        label.ForeColor = Color.Blue;
                        GalleryControls.SetLabelFont(label, FontStyle.Underline);
                    }
                }
            }
        }

        private void picturepanel_MouseLeave(object sender, EventArgs e)
        {
            // This mirrors MouseEnter: it resets the cursor and turns every picture box and label
            // in the sender's panel black with regular text.
            this.Cursor = Cursors.Default;
            if (sender is UltraPictureBox)
            {
                foreach (Control c in ((Panel)((Control)sender).Parent).Controls)
                {
                    if (c is UltraPictureBox)
                    {
                        ((UltraPictureBox)c).Appearance.ForeColor = Color.Black;
                    }
                    if (c is Label)
                    {
                        Label label = (Label)c;
                        label.ForeColor = Color.Black;
                        GalleryControls.SetLabelFont(label, FontStyle.Regular);
                    }
                }
            }
            if (sender is Label)
            {
                foreach (Control c in ((Panel)((Control)sender).Parent).Controls)
                {
                    if (c is UltraPictureBox)
                    {
                        ((UltraPictureBox)c).Appearance.ForeColor = Color.Black;
                    }
                    if (c is Label)
                    {
                        Label label = (Label)c;
                        label.ForeColor = Color.Black;
                        GalleryControls.SetLabelFont(label, FontStyle.Regular);
                    }
                }

            }
        }

        private void picturepanel_Click(object sender, EventArgs e)
        {
            // This stays null when the sender is neither a Label nor an UltraPictureBox, and then
            // the click does nothing.
            UltraPictureBox picturebox = null;
            if (sender is Label)
            {
                // A click on the caption goes to the picture box in the same panel. If the panel
                // held more than one, the last one in Controls order would be chosen.
                foreach (Control c in ((Control)sender).Parent.Controls)
                {
                    if (c is UltraPictureBox)
                    {
                        picturebox = (UltraPictureBox)c;
                    }
                }
            }
            else if (sender is UltraPictureBox)
            {
                picturebox = (UltraPictureBox)sender;
            }
            
            if (picturebox != null)
            {
                try
                {
                    // A null Tag makes ToString throw here, and that exception is shown in a
                    // message box by the catch below, along with any failure inside
                    // ActivateSampleNode.
                    Config.ActivateSampleNode(picturebox.Tag.ToString(), this.MdiParent);
                }
                catch (Exception ex)
                {
                    MessageBox.Show(this, ex.Message);
                }                
            }
        }
        #endregion 
    }
}
