/*
 * Shows four clickable thumbnails, each a picture box with a caption label inside its own white
 * panel, placed on the form by a flow layout manager. The four images are read from disk in Load
 * and released in Dispose. All eight picture boxes and labels share one set of handlers, which
 * reach the partner control through the sender's parent panel. Hovering turns the pair blue and
 * underlines the caption, and leaving turns them black with regular text. A click sends the
 * picture box's Tag, such as ParetoChart, together with this form's MDI parent to
 * Config.ActivateSampleNode.
 */
using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using Infragistics.Win.UltraWinEditors;
using Infragistics.Win.Misc;

namespace ChartSamplesExplorerCS.Gallery
{
    public class TwoDStatisticalGallery : Form
    {
        private Panel panel1;
        private UltraPictureBox ultraPictureBox1;
        private Label label10;
        private Panel panel2;
        private UltraPictureBox ultraPictureBox2;
        private Label label1;
        private Panel panel3;
        private UltraPictureBox ultraPictureBox3;
        private Label label2;
        private Panel panel4;
        private UltraPictureBox ultraPictureBox4;
        private Label label3;
        private UltraFlowLayoutManager ultraFlowLayoutManager1;
        /// <summary>
        /// The flow layout manager is created with this container, so disposing the container also
        /// disposes the layout manager.
        /// </summary>
        private IContainer components;

        #region Constructor
        public TwoDStatisticalGallery()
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
            // This releases the four images that Load read from disk. When disposing is false,
            // they are left alone.
            if (disposing)
            {
                GalleryControls.DisposeImages(ultraPictureBox1, ultraPictureBox2, ultraPictureBox3, ultraPictureBox4);
            }
            base.Dispose(disposing);
        }

        #region Windows Form Designer generated code
        /// <summary>
        /// Each panel gets one picture box and one label, and all eight of these controls are wired
        /// to the same Click, MouseEnter and MouseLeave handlers. The Tags ParetoChart, BoxChart,
        /// RadarChart and ProbabilityChart are the keys the click handler passes on. The panels are
        /// added to the form in reverse order, starting with panel4.
        /// </summary>
        private void InitializeComponent()
        {
            this.components = new Container();
            ComponentResourceManager resources = new ComponentResourceManager(typeof(TwoDStatisticalGallery));
            this.panel1 = new Panel();
            this.ultraPictureBox1 = new UltraPictureBox();
            this.label10 = new Label();
            this.panel2 = new Panel();
            this.ultraPictureBox2 = new UltraPictureBox();
            this.label1 = new Label();
            this.panel3 = new Panel();
            this.ultraPictureBox3 = new UltraPictureBox();
            this.label2 = new Label();
            this.panel4 = new Panel();
            this.ultraPictureBox4 = new UltraPictureBox();
            this.label3 = new Label();
            this.ultraFlowLayoutManager1 = new UltraFlowLayoutManager(this.components);
            this.panel1.SuspendLayout();
            this.panel2.SuspendLayout();
            this.panel3.SuspendLayout();
            this.panel4.SuspendLayout();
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
            this.ultraPictureBox1.Tag = "ParetoChart";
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
            // panel2
            // 
            this.panel2.BackColor = Color.White;
            this.panel2.Controls.Add(this.ultraPictureBox2);
            this.panel2.Controls.Add(this.label1);
            resources.ApplyResources(this.panel2, "panel2");
            this.panel2.Name = "panel2";
            // 
            // ultraPictureBox2
            // 
            resources.ApplyResources(this.ultraPictureBox2, "ultraPictureBox2");
            this.ultraPictureBox2.BackColor = Color.White;
            this.ultraPictureBox2.BorderShadowColor = Color.Empty;
            this.ultraPictureBox2.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid;
            this.ultraPictureBox2.Name = "ultraPictureBox2";
            this.ultraPictureBox2.ScaleImage = Infragistics.Win.ScaleImage.Never;
            this.ultraPictureBox2.Tag = "BoxChart";
            this.ultraPictureBox2.Click += new EventHandler(this.picturepanel_Click);
            this.ultraPictureBox2.MouseEnter += new EventHandler(this.picturepanel_MouseEnter);
            this.ultraPictureBox2.MouseLeave += new EventHandler(this.picturepanel_MouseLeave);
            // 
            // label1
            // 
            this.label1.BackColor = Color.White;
            resources.ApplyResources(this.label1, "label1");
            this.label1.Name = "label1";
            this.label1.Click += new EventHandler(this.picturepanel_Click);
            this.label1.MouseEnter += new EventHandler(this.picturepanel_MouseEnter);
            this.label1.MouseLeave += new EventHandler(this.picturepanel_MouseLeave);
            // 
            // panel3
            // 
            this.panel3.BackColor = Color.White;
            this.panel3.Controls.Add(this.ultraPictureBox3);
            this.panel3.Controls.Add(this.label2);
            resources.ApplyResources(this.panel3, "panel3");
            this.panel3.Name = "panel3";
            // 
            // ultraPictureBox3
            // 
            resources.ApplyResources(this.ultraPictureBox3, "ultraPictureBox3");
            this.ultraPictureBox3.BackColor = Color.White;
            this.ultraPictureBox3.BorderShadowColor = Color.Empty;
            this.ultraPictureBox3.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid;
            this.ultraPictureBox3.Name = "ultraPictureBox3";
            this.ultraPictureBox3.ScaleImage = Infragistics.Win.ScaleImage.Never;
            this.ultraPictureBox3.Tag = "RadarChart";
            this.ultraPictureBox3.Click += new EventHandler(this.picturepanel_Click);
            this.ultraPictureBox3.MouseEnter += new EventHandler(this.picturepanel_MouseEnter);
            this.ultraPictureBox3.MouseLeave += new EventHandler(this.picturepanel_MouseLeave);
            // 
            // label2
            // 
            this.label2.BackColor = Color.White;
            resources.ApplyResources(this.label2, "label2");
            this.label2.Name = "label2";
            this.label2.Click += new EventHandler(this.picturepanel_Click);
            this.label2.MouseEnter += new EventHandler(this.picturepanel_MouseEnter);
            this.label2.MouseLeave += new EventHandler(this.picturepanel_MouseLeave);
            // 
            // panel4
            // 
            this.panel4.BackColor = Color.White;
            this.panel4.Controls.Add(this.ultraPictureBox4);
            this.panel4.Controls.Add(this.label3);
            resources.ApplyResources(this.panel4, "panel4");
            this.panel4.Name = "panel4";
            // 
            // ultraPictureBox4
            // 
            resources.ApplyResources(this.ultraPictureBox4, "ultraPictureBox4");
            this.ultraPictureBox4.BackColor = Color.White;
            this.ultraPictureBox4.BorderShadowColor = Color.Empty;
            this.ultraPictureBox4.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid;
            this.ultraPictureBox4.Name = "ultraPictureBox4";
            this.ultraPictureBox4.ScaleImage = Infragistics.Win.ScaleImage.Never;
            this.ultraPictureBox4.Tag = "ProbabilityChart";
            this.ultraPictureBox4.Click += new EventHandler(this.picturepanel_Click);
            this.ultraPictureBox4.MouseEnter += new EventHandler(this.picturepanel_MouseEnter);
            this.ultraPictureBox4.MouseLeave += new EventHandler(this.picturepanel_MouseLeave);
            // 
            // label3
            // 
            this.label3.BackColor = Color.White;
            resources.ApplyResources(this.label3, "label3");
            this.label3.Name = "label3";
            this.label3.Click += new EventHandler(this.picturepanel_Click);
            this.label3.MouseEnter += new EventHandler(this.picturepanel_MouseEnter);
            this.label3.MouseLeave += new EventHandler(this.picturepanel_MouseLeave);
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
            // TwoDStatisticalGallery
            // 
            resources.ApplyResources(this, "$this");
            this.BackColor = Color.White;
            this.Controls.Add(this.panel4);
            this.Controls.Add(this.panel3);
            this.Controls.Add(this.panel2);
            this.Controls.Add(this.panel1);
            this.Name = "TwoDStatisticalGallery";
            this.Load += new EventHandler(this.TwoDStatisticalGallery_Load);
            this.panel1.ResumeLayout(false);
            this.panel2.ResumeLayout(false);
            this.panel3.ResumeLayout(false);
            this.panel4.ResumeLayout(false);
            ((ISupportInitialize)(this.ultraFlowLayoutManager1)).EndInit();
            this.ResumeLayout(false);
        }
        #endregion

        #region Events
        private void TwoDStatisticalGallery_Load(object sender, EventArgs e)
        {
            // Each path is Config.ImagePath plus a fixed suffix. The first file that cannot be
            // read makes Image.FromFile throw out of this handler. For example, if Radar.png is
            // missing, ultraPictureBox4 already has its image, but boxes 3, 2 and 1 stay empty.
            this.ultraPictureBox4.Image = Image.FromFile(Config.ImagePath + "/Gallery/Probability.png");
            this.ultraPictureBox3.Image = Image.FromFile(Config.ImagePath + "/Gallery/Radar.png");
            this.ultraPictureBox2.Image = Image.FromFile(Config.ImagePath + "/Gallery/BoxWhisker.png");
            this.ultraPictureBox1.Image = Image.FromFile(Config.ImagePath + "/Gallery/Pareto.png");
        }

        private void picturepanel_MouseEnter(object sender, EventArgs e)
        {
            this.Cursor = Cursors.Hand;
            // Both branches do the same walk. They cast the parent to Panel, which throws for any
            // other container, and then turn every picture box and label in it blue.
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
                        // Only the sender's own panel changes, so the other three thumbnails keep
                        // their current look.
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
            // This mirrors MouseEnter: it resets the cursor and turns everything in the sender's
            // panel black with regular text.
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
            // This stays null for any sender that is neither a Label nor an UltraPictureBox, and
            // then the click is ignored.
            UltraPictureBox picturebox = null;
            if (sender is Label)
            {
                // A caption click is sent to the picture box in the same panel. If there were
                // several, the last one in Controls order would be chosen.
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
                    // A null Tag makes ToString throw here. That exception, like any failure
                    // inside ActivateSampleNode, is caught below and shown in a message box.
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
