/*
 * Shows a gallery of three clickable thumbnails, each a picture and a caption label on a white
 * panel, centered by a flow layout manager. Load fills each picture from an image file under
 * Config.ImagePath, and Dispose releases those images. Hovering either part of a panel turns its
 * picture and caption blue, underlines the caption and shows a hand cursor; leaving restores
 * black, regular text and the default cursor. Clicking either part passes that picture's Tag
 * string and this form's MDI parent to Config.ActivateSampleNode.
 */
using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using System.Drawing.Imaging;
using Infragistics.Win.UltraWinTree;
using Infragistics.Win.Misc;
using Infragistics.Win.UltraWinEditors;
using Infragistics.Win;


namespace ChartSamplesExplorerCS.Gallery
{
    public class TreeMapGallery : Form
    {

        #region Constructor

        public TreeMapGallery()
        {
            InitializeComponent();
        }

        #endregion Constructor

        #region initialize controls

        private UltraFlowLayoutManager ultraFlowLayoutManager1;
        private Panel panel3;
        private UltraPictureBox ultraPictureBox3;
        private Label label2;
        private Panel panel4;
        private UltraPictureBox ultraPictureBox4;
        private Label label3;
        private Panel panel5;
        private UltraPictureBox ultraPictureBox5;
        private Label label4;
        /// <summary>
        /// Owns the flow layout manager created with it, so disposing it in Dispose releases that
        /// manager too.
        /// </summary>
        private System.ComponentModel.IContainer components;

        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            // The pictures were loaded from files in Load, so they are this form's to dispose.
            if (disposing)
            {
                GalleryControls.DisposeImages(this.ultraPictureBox3, this.ultraPictureBox4, this.ultraPictureBox5);
            }
            // The base call comes after the form's own cleanup so the controls are still reachable
            // while their images are released.
            base.Dispose(disposing);
        }

        /// <summary>
        /// Sizes, positions and caption text come from the form's resources through ApplyResources,
        /// so they are not set here. Each picture and its label share the same three handlers, and
        /// the Tag set on each picture is the key that Click later forwards.
        /// </summary>
        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(TreeMapGallery));
            this.ultraFlowLayoutManager1 = new Infragistics.Win.Misc.UltraFlowLayoutManager(this.components);
            this.panel3 = new System.Windows.Forms.Panel();
            this.ultraPictureBox3 = new Infragistics.Win.UltraWinEditors.UltraPictureBox();
            this.label2 = new System.Windows.Forms.Label();
            this.panel4 = new System.Windows.Forms.Panel();
            this.ultraPictureBox4 = new Infragistics.Win.UltraWinEditors.UltraPictureBox();
            this.label3 = new System.Windows.Forms.Label();
            this.panel5 = new System.Windows.Forms.Panel();
            this.ultraPictureBox5 = new Infragistics.Win.UltraWinEditors.UltraPictureBox();
            this.label4 = new System.Windows.Forms.Label();
            ((System.ComponentModel.ISupportInitialize)(this.ultraFlowLayoutManager1)).BeginInit();
            this.panel3.SuspendLayout();
            this.panel4.SuspendLayout();
            this.panel5.SuspendLayout();
            this.SuspendLayout();
            // 
            // ultraFlowLayoutManager1
            // 
            this.ultraFlowLayoutManager1.ContainerControl = this;
            this.ultraFlowLayoutManager1.HorizontalAlignment = ((Infragistics.Win.Layout.DefaultableFlowLayoutAlignment)(Infragistics.Win.Layout.FlowLayoutAlignment.Center));
            this.ultraFlowLayoutManager1.Margins.Bottom = 5;
            this.ultraFlowLayoutManager1.Margins.Left = 5;
            this.ultraFlowLayoutManager1.Margins.Right = 5;
            this.ultraFlowLayoutManager1.Margins.Top = 5;
            this.ultraFlowLayoutManager1.VerticalAlignment = ((Infragistics.Win.Layout.DefaultableFlowLayoutAlignment)(Infragistics.Win.Layout.FlowLayoutAlignment.Center));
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
            this.ultraPictureBox3.ScaleImage = Infragistics.Win.ScaleImage.Never;
            this.ultraPictureBox3.Tag = "TreeMapDrillDown";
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
            this.ultraPictureBox4.ScaleImage = Infragistics.Win.ScaleImage.Never;
            this.ultraPictureBox4.Tag = "TreeMapStyles";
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
            // panel5
            // 
            this.panel5.BackColor = System.Drawing.Color.White;
            this.panel5.Controls.Add(this.ultraPictureBox5);
            this.panel5.Controls.Add(this.label4);
            resources.ApplyResources(this.panel5, "panel5");
            this.panel5.Name = "panel5";
            // 
            // ultraPictureBox5
            // 
            resources.ApplyResources(this.ultraPictureBox5, "ultraPictureBox5");
            this.ultraPictureBox5.BackColor = System.Drawing.Color.White;
            this.ultraPictureBox5.BorderShadowColor = System.Drawing.Color.Empty;
            this.ultraPictureBox5.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid;
            this.ultraPictureBox5.Name = "ultraPictureBox5";
            this.ultraPictureBox5.ScaleImage = Infragistics.Win.ScaleImage.Never;
            this.ultraPictureBox5.Tag = "TreeMapChart";
            this.ultraPictureBox5.Click += new System.EventHandler(this.picturepanel_Click);
            this.ultraPictureBox5.MouseEnter += new System.EventHandler(this.picturepanel_MouseEnter);
            this.ultraPictureBox5.MouseLeave += new System.EventHandler(this.picturepanel_MouseLeave);
            // 
            // label4
            // 
            this.label4.BackColor = System.Drawing.Color.White;
            resources.ApplyResources(this.label4, "label4");
            this.label4.Name = "label4";
            this.label4.Click += new System.EventHandler(this.picturepanel_Click);
            this.label4.MouseEnter += new System.EventHandler(this.picturepanel_MouseEnter);
            this.label4.MouseLeave += new System.EventHandler(this.picturepanel_MouseLeave);
            // 
            // TreeMapGallery
            // 
            resources.ApplyResources(this, "$this");
            this.BackColor = System.Drawing.Color.White;
            this.Controls.Add(this.panel5);
            this.Controls.Add(this.panel4);
            this.Controls.Add(this.panel3);
            this.Name = "TreeMapGallery";
            this.Load += new System.EventHandler(this.TreeMapGallery_Load);
            ((System.ComponentModel.ISupportInitialize)(this.ultraFlowLayoutManager1)).EndInit();
            this.panel3.ResumeLayout(false);
            this.panel4.ResumeLayout(false);
            this.panel5.ResumeLayout(false);
            this.ResumeLayout(false);

        }
        
        #endregion initialize controls

        /// <summary>
        /// Image.FromFile throws if a file is missing, so a missing image makes Load fail.
        /// </summary>
        private void TreeMapGallery_Load(object sender, EventArgs e)
        {
            this.ultraPictureBox5.Image = Image.FromFile(Config.ImagePath + @"/Gallery/TreeMap.png");
            this.ultraPictureBox4.Image = Image.FromFile(Config.ImagePath + @"/Gallery/TreeMapStyles.png");
            this.ultraPictureBox3.Image = Image.FromFile(Config.ImagePath + @"/Gallery/TreeMapDrillDown.png");
        }

        private void picturepanel_MouseEnter(object sender, EventArgs e)
        {
            this.Cursor = Cursors.Hand;
            // Both branches do the same work. The sender's Parent must be a Panel for the cast to
            // succeed, so the whole panel highlights whichever child the mouse enters.
            if (sender is UltraPictureBox)
            {
                Panel _p = (Panel)((Control)sender).Parent;
                foreach (Control _c in _p.Controls)
                {
                    if (_c is UltraPictureBox)
                    {
                        UltraPictureBox _up = (UltraPictureBox)_c;
                        _up.Appearance.ForeColor = Color.Blue;
                    }
                    if (_c is Label)
                    {
                        Label _lbl = (Label)_c;
                        _lbl.ForeColor = Color.Blue;
                        GalleryControls.SetLabelFont(_lbl, FontStyle.Underline);
                    }
                }
            }
            if (sender is Label)
            {
                Panel _p = (Panel)((Control)sender).Parent;
                foreach (Control _c in _p.Controls)
                {
                    if (_c is UltraPictureBox)
                    {
                        UltraPictureBox _up = (UltraPictureBox)_c;
                        _up.Appearance.ForeColor = Color.Blue;
                    }
                    if (_c is Label)
                    {
                        Label _lbl = (Label)_c;
                        _lbl.ForeColor = Color.Blue;
                        GalleryControls.SetLabelFont(_lbl, FontStyle.Underline);
                    }
                }
            }
        }

        private void picturepanel_MouseLeave(object sender, EventArgs e)
        {
            // The cursor is set on the form, not on the sender, and is reset on every leave.
            this.Cursor = Cursors.Default;
            if (sender is UltraPictureBox)
            {
                Panel _p = (Panel)((Control)sender).Parent;
                foreach (Control _c in _p.Controls)
                {
                    if (_c is UltraPictureBox)
                    {
                        UltraPictureBox _up = (UltraPictureBox)_c;
                        _up.Appearance.ForeColor = Color.Black;
                    }
                    if (_c is Label)
                    {
                        Label _lbl = (Label)_c;
                        _lbl.ForeColor = Color.Black;
                        // A regular style clears the hover
                        // underline.
                        GalleryControls.SetLabelFont(_lbl, FontStyle.Regular);
                    }
                }
            }
            // Mirrors the picture branch so that leaving a caption also clears the highlight on
            // its picture.
            if (sender is Label)
            {
                Panel _p = (Panel)((Control)sender).Parent;
                foreach (Control _c in _p.Controls)
                {
                    if (_c is UltraPictureBox)
                    {
                        UltraPictureBox _up = (UltraPictureBox)_c;
                        _up.Appearance.ForeColor = Color.Black;
                    }
                    if (_c is Label)
                    {
                        Label _lbl = (Label)_c;
                        _lbl.ForeColor = Color.Black;
                        GalleryControls.SetLabelFont(_lbl, FontStyle.Regular);
                    }
                }
            }
        }

        private void picturepanel_Click(object sender, EventArgs e)
        {
            UltraPictureBox _upPict = null;
            // A label has no sample key of its own, so the picture in the same panel is looked up
            // instead; if a panel held several pictures, the last one would win.
            if (sender is Label)
            {
                foreach (Control _c in ((Control)sender).Parent.Controls)
                {
                    if (_c is UltraPictureBox)
                    {
                        _upPict = (UltraPictureBox)_c;
                    }
                }
            }
            else if (sender is UltraPictureBox)
            {
                _upPict = (UltraPictureBox)sender;
            }

            // Stays null when the sender is neither type or when the label's panel has no picture,
            // and then a click does nothing.
            if (_upPict != null)
            {
                try
                {
                    // For example, clicking the third picture or its caption sends "TreeMapChart".
                    Config.ActivateSampleNode(_upPict.Tag.ToString(), this.MdiParent);
                }
                catch (Exception ex)
                {
                    // Any failure during activation is reported only by its message, in a box
                    // owned by this form.
                    MessageBox.Show(this, ex.Message);
                }
            }
        }
    }
}
