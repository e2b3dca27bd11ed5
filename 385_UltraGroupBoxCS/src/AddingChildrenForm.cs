/*
 * Builds a form with an expandable group box and a description label, then adds a button and a
 * text editor to the group box's panel at run time. InitializeComponent creates the designer
 * controls from resources and hooks the Load event. The Load handler sets the label text and then
 * creates the child controls. The children go into the group box's Panel, not into the group box
 * itself.
 */
using System;
using System.Drawing;


namespace UltraGroupBox_CS
{
    public class AddingChildrenForm : System.Windows.Forms.Form
    {

        // Required designer variable.
        private System.ComponentModel.Container components;

        public AddingChildrenForm()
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
        /// 
        /// Required method for Designer support - do not modify
        /// the contents of this method with the code editor.
        /// 
        private void InitializeComponent()
        {
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(AddingChildrenForm));
            this.ultraExpandableGroupBox1 = new Infragistics.Win.Misc.UltraExpandableGroupBox();
            this.ultraExpandableGroupBoxPanel1 = new Infragistics.Win.Misc.UltraExpandableGroupBoxPanel();
            this.lblDescription = new Infragistics.Win.Misc.UltraLabel();
            ((System.ComponentModel.ISupportInitialize)(this.ultraExpandableGroupBox1)).BeginInit();
            this.ultraExpandableGroupBox1.SuspendLayout();
            this.SuspendLayout();
            // 
            // ultraExpandableGroupBox1
            // 
            this.ultraExpandableGroupBox1.Controls.Add(this.ultraExpandableGroupBoxPanel1);
            this.ultraExpandableGroupBox1.ExpandedSize = new System.Drawing.Size(200, 185);
            resources.ApplyResources(this.ultraExpandableGroupBox1, "ultraExpandableGroupBox1");
            this.ultraExpandableGroupBox1.Name = "ultraExpandableGroupBox1";
            // 
            // ultraExpandableGroupBoxPanel1
            // 
            resources.ApplyResources(this.ultraExpandableGroupBoxPanel1, "ultraExpandableGroupBoxPanel1");
            this.ultraExpandableGroupBoxPanel1.Name = "ultraExpandableGroupBoxPanel1";
            // 
            // lblDescription
            // 
            resources.ApplyResources(this.lblDescription, "lblDescription");
            this.lblDescription.Name = "lblDescription";
            // 
            // $this
            // 
            resources.ApplyResources(this, "$this");
            this.Controls.Add(this.lblDescription);
            this.Controls.Add(this.ultraExpandableGroupBox1);
            this.Name = "AddingChildrenForm";
            this.Load += new System.EventHandler(this.AddingChildrenForm_Load);
            ((System.ComponentModel.ISupportInitialize)(this.ultraExpandableGroupBox1)).EndInit();
            this.ultraExpandableGroupBox1.ResumeLayout(false);
            this.ResumeLayout(false);
        }
        #endregion

        private void AddingChildrenForm_Load(object sender, System.EventArgs e)
        {
            InitDescription();
            // Runs after InitializeComponent, so the group box and its Panel already exist and
            // have the sizes applied from resources.
            LoadChildControls();
        }

        private void InitDescription()
        {
            lblDescription.Text = Strings.ChildrenFormDescription;
        }

        private void LoadChildControls()
        {
            // New children are added to this Panel, the container the expandable group box holds.
            Infragistics.Win.Misc.UltraExpandableGroupBoxPanel panel = ultraExpandableGroupBox1.Panel;

            // create button
            Infragistics.Win.Misc.UltraButton btn = new Infragistics.Win.Misc.UltraButton();
            panel.Controls.Add(btn);
            btn.Text = Strings.ClickMe;
            btn.Size = new Size(75, 30);
            // The location is in panel coordinates, so whether the button is visible depends on
            // the panel's size set from resources.
            btn.Location = new Point(210, 190);

            // Create an editor
            Infragistics.Win.UltraWinEditors.UltraTextEditor upDown = new Infragistics.Win.UltraWinEditors.UltraTextEditor();
            panel.Controls.Add(upDown);
            upDown.Text = Strings.EnterSomeText;
            // Only the width changes to 200; the editor keeps its default height.
            upDown.Size = new Size(200, upDown.Size.Height);
            // Centers the editor horizontally in the panel: with a panel width of 300 this gives
            // 150 - 100 = 50. Width is read after it is set to 200.
            upDown.Location = new Point((panel.Width / 2) - (upDown.Width / 2), 80);
        }

        private Infragistics.Win.Misc.UltraExpandableGroupBox ultraExpandableGroupBox1;
        private Infragistics.Win.Misc.UltraExpandableGroupBoxPanel ultraExpandableGroupBoxPanel1;
        private Infragistics.Win.Misc.UltraLabel lblDescription;
    }
}
