/*
 * Provides the application's entry point and main form. Main loads a style library into the
 * StyleManager, then runs MainForm. The form shows a plain and an expandable group box, each
 * holding a button that points one shared PropertyGrid at its own group box; the grid starts on
 * the plain group box. A third button opens a RoutingForm.
 */
using System;
using System.Drawing;

using Infragistics.Win;
using Infragistics.Win.Misc;


namespace UltraGroupBox_CS
{
    public class MainForm : System.Windows.Forms.Form
    {
        private Infragistics.Win.Misc.UltraExpandableGroupBox ultraExpandableGroupBox1;
        private Infragistics.Win.Misc.UltraExpandableGroupBoxPanel ultraExpandableGroupBoxPanel1;
        private Infragistics.Win.Misc.UltraGroupBox ultraGroupBox1;
        private System.Windows.Forms.PropertyGrid propGrid;
        private Infragistics.Win.Misc.UltraButton btnGroupBoxShowProps;
        private Infragistics.Win.Misc.UltraButton btnExpandableGroupBoxShowProps;
        private Infragistics.Win.Misc.UltraButton btnMore;

        // Required designer variable.
        private System.ComponentModel.Container components = null;

        public MainForm()
        {
            // Required for Windows Form Designer support.
            InitializeComponent();
        }

        /// Clean up any resources being used.
        protected override void Dispose(bool disposing)
        {
            if (disposing)
            {
                if (components != null)
                {
                    components.Dispose();
                }
            }
            base.Dispose(disposing);
        }

        #region Windows Form Designer generated code

        private void InitializeComponent()
        {
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(MainForm));
            this.ultraExpandableGroupBox1 = new Infragistics.Win.Misc.UltraExpandableGroupBox();
            this.ultraExpandableGroupBoxPanel1 = new Infragistics.Win.Misc.UltraExpandableGroupBoxPanel();
            this.btnExpandableGroupBoxShowProps = new Infragistics.Win.Misc.UltraButton();
            this.ultraGroupBox1 = new Infragistics.Win.Misc.UltraGroupBox();
            this.btnGroupBoxShowProps = new Infragistics.Win.Misc.UltraButton();
            this.propGrid = new System.Windows.Forms.PropertyGrid();
            this.btnMore = new Infragistics.Win.Misc.UltraButton();
            ((System.ComponentModel.ISupportInitialize)(this.ultraExpandableGroupBox1)).BeginInit();
            this.ultraExpandableGroupBox1.SuspendLayout();
            this.ultraExpandableGroupBoxPanel1.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.ultraGroupBox1)).BeginInit();
            this.ultraGroupBox1.SuspendLayout();
            this.SuspendLayout();
            // 
            // ultraExpandableGroupBox1
            // 
            this.ultraExpandableGroupBox1.Controls.Add(this.ultraExpandableGroupBoxPanel1);
            this.ultraExpandableGroupBox1.ExpandedSize = new System.Drawing.Size(320, 200);
            resources.ApplyResources(this.ultraExpandableGroupBox1, "ultraExpandableGroupBox1");
            this.ultraExpandableGroupBox1.Name = "ultraExpandableGroupBox1";
            this.ultraExpandableGroupBox1.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.XP;
            // 
            // ultraExpandableGroupBoxPanel1
            // 
            this.ultraExpandableGroupBoxPanel1.Controls.Add(this.btnExpandableGroupBoxShowProps);
            resources.ApplyResources(this.ultraExpandableGroupBoxPanel1, "ultraExpandableGroupBoxPanel1");
            this.ultraExpandableGroupBoxPanel1.Name = "ultraExpandableGroupBoxPanel1";
            // 
            // btnExpandableGroupBoxShowProps
            // 
            resources.ApplyResources(this.btnExpandableGroupBoxShowProps, "btnExpandableGroupBoxShowProps");
            this.btnExpandableGroupBoxShowProps.Name = "btnExpandableGroupBoxShowProps";
            this.btnExpandableGroupBoxShowProps.Click += new System.EventHandler(this.btnExpandableGroupBoxShowProps_Click);
            // 
            // ultraGroupBox1
            // 
            this.ultraGroupBox1.Controls.Add(this.btnGroupBoxShowProps);
            resources.ApplyResources(this.ultraGroupBox1, "ultraGroupBox1");
            this.ultraGroupBox1.Name = "ultraGroupBox1";
            // 
            // btnGroupBoxShowProps
            // 
            resources.ApplyResources(this.btnGroupBoxShowProps, "btnGroupBoxShowProps");
            this.btnGroupBoxShowProps.Name = "btnGroupBoxShowProps";
            this.btnGroupBoxShowProps.Click += new System.EventHandler(this.btnGroupBoxShowProps_Click);
            // 
            // propGrid
            // 
            resources.ApplyResources(this.propGrid, "propGrid");
            this.propGrid.LineColor = System.Drawing.SystemColors.ScrollBar;
            this.propGrid.Name = "propGrid";
            this.propGrid.SelectedObject = this.ultraGroupBox1;
            // 
            // btnMore
            // 
            resources.ApplyResources(this.btnMore, "btnMore");
            this.btnMore.Name = "btnMore";
            this.btnMore.Click += new System.EventHandler(this.btnMore_Click);
            // 
            // $this
            // 
            resources.ApplyResources(this, "$this");
            this.Controls.Add(this.btnMore);
            this.Controls.Add(this.propGrid);
            this.Controls.Add(this.ultraGroupBox1);
            this.Controls.Add(this.ultraExpandableGroupBox1);
            this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog;
            this.MaximizeBox = false;
            this.Name = "MainForm";
            ((System.ComponentModel.ISupportInitialize)(this.ultraExpandableGroupBox1)).EndInit();
            this.ultraExpandableGroupBox1.ResumeLayout(false);
            this.ultraExpandableGroupBoxPanel1.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.ultraGroupBox1)).EndInit();
            this.ultraGroupBox1.ResumeLayout(false);
            this.ResumeLayout(false);
        }
        #endregion
        /// The main entry point for the application.
        [STAThread]
        static void Main() 
        {

            // The theme is loaded before MainForm is constructed, so the style applies from the
            // first form onward.
            Infragistics.StyleLibrary.GetStyleLibrary objectGetStyleLibrary = new Infragistics.StyleLibrary.GetStyleLibrary();
            // Loading the theme
            Infragistics.Win.AppStyling.StyleManager.Load(objectGetStyleLibrary.GetIsl());

            System.Windows.Forms.Application.Run(new MainForm());
        }

        private void btnGroupBoxShowProps_Click(object sender, System.EventArgs e)
        {
            // The grid edits the live control, so changes made in it apply directly to this group
            // box.
            propGrid.SelectedObject = this.ultraGroupBox1;
        }

        private void btnExpandableGroupBoxShowProps_Click(object sender, System.EventArgs e)
        {
            propGrid.SelectedObject = this.ultraExpandableGroupBox1;
        }

        private void btnMore_Click(object sender, System.EventArgs e)
        {           
            RoutingForm f = new RoutingForm();
            // Show is modeless. Each click creates and opens another separate RoutingForm.
            f.Show();
        }
    }
}
