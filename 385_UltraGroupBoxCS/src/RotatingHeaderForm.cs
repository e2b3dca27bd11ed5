/*
 * Lets the user choose, through a PropertyGrid, a separate header position and expansion indicator
 * for an expandable group box's expanded and collapsed states. On Load, a RotationProps object is
 * built around the group box, selected in the grid, and the description text is set. Each
 * ExpandedStateChanged event then copies the matching pair of values from RotationProps onto the
 * group box.
 */
using System;


namespace UltraGroupBox_CS
{
    public class RotatingHeaderForm : System.Windows.Forms.Form
    {
        private Infragistics.Win.Misc.UltraExpandableGroupBox ultraExpandableGroupBox1;
        private Infragistics.Win.Misc.UltraExpandableGroupBoxPanel ultraExpandableGroupBoxPanel1;
        private System.Windows.Forms.PropertyGrid propertyGrid1;
        private Infragistics.Win.Misc.UltraLabel lblDescription;

        // Required designer variable.
        private System.ComponentModel.Container components;
        /// <summary>
        /// Created in RotatingHeaderForm_Load and read by the expanded-state handler to choose the
        /// header settings.
        /// </summary>
        private RotationProps props;

        public RotatingHeaderForm()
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
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(RotatingHeaderForm));
            this.ultraExpandableGroupBox1 = new Infragistics.Win.Misc.UltraExpandableGroupBox();
            this.ultraExpandableGroupBoxPanel1 = new Infragistics.Win.Misc.UltraExpandableGroupBoxPanel();
            this.propertyGrid1 = new System.Windows.Forms.PropertyGrid();
            this.lblDescription = new Infragistics.Win.Misc.UltraLabel();
            ((System.ComponentModel.ISupportInitialize)(this.ultraExpandableGroupBox1)).BeginInit();
            this.ultraExpandableGroupBox1.SuspendLayout();
            this.SuspendLayout();
            // 
            // ultraExpandableGroupBox1
            // 
            this.ultraExpandableGroupBox1.Controls.Add(this.ultraExpandableGroupBoxPanel1);
            this.ultraExpandableGroupBox1.ExpandedSize = new System.Drawing.Size(240, 216);
            resources.ApplyResources(this.ultraExpandableGroupBox1, "ultraExpandableGroupBox1");
            this.ultraExpandableGroupBox1.Name = "ultraExpandableGroupBox1";
            this.ultraExpandableGroupBox1.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.OutlookGroup;
            this.ultraExpandableGroupBox1.ExpandedStateChanged += new System.EventHandler(this.ultraExpandableGroupBox1_ExpandedStateChanged);
            // 
            // ultraExpandableGroupBoxPanel1
            // 
            resources.ApplyResources(this.ultraExpandableGroupBoxPanel1, "ultraExpandableGroupBoxPanel1");
            this.ultraExpandableGroupBoxPanel1.Name = "ultraExpandableGroupBoxPanel1";
            // 
            // propertyGrid1
            // 
            resources.ApplyResources(this.propertyGrid1, "propertyGrid1");
            this.propertyGrid1.LineColor = System.Drawing.SystemColors.ScrollBar;
            this.propertyGrid1.Name = "propertyGrid1";
            this.propertyGrid1.PropertySort = System.Windows.Forms.PropertySort.Alphabetical;
            this.propertyGrid1.ToolbarVisible = false;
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
            this.Controls.Add(this.propertyGrid1);
            this.Controls.Add(this.ultraExpandableGroupBox1);
            this.Name = "RotatingHeaderForm";
            this.Load += new System.EventHandler(this.RotatingHeaderForm_Load);
            ((System.ComponentModel.ISupportInitialize)(this.ultraExpandableGroupBox1)).EndInit();
            this.ultraExpandableGroupBox1.ResumeLayout(false);
            this.ResumeLayout(false);
        }
        #endregion

        private void RotatingHeaderForm_Load(object sender, System.EventArgs e)
        {
            this.props = new RotationProps(this.ultraExpandableGroupBox1);
            // The grid edits this RotationProps object rather than the group box's own properties.
            this.propertyGrid1.SelectedObject = this.props;

            this.lblDescription.Text = Strings.RotatingHeaderDescription;
        }

        private void ultraExpandableGroupBox1_ExpandedStateChanged(object sender, System.EventArgs e)
        {
            // Expanded already holds the state just entered, so the values for that state are
            // applied.
            if (this.ultraExpandableGroupBox1.Expanded)
            {   // Apply the values for the expanded group
                this.ultraExpandableGroupBox1.HeaderPosition = this.props.HeaderPositionWhenExpanded;
                this.ultraExpandableGroupBox1.ExpansionIndicator = this.props.ExpansionIndicatorWhenExpanded;
            }
            else
            {   // Apply the values for the collapsed group
                // Collapsed branch: uses the header position and indicator chosen for the
                // collapsed state.
                this.ultraExpandableGroupBox1.HeaderPosition = this.props.HeaderPositionWhenCollapsed;
                this.ultraExpandableGroupBox1.ExpansionIndicator = this.props.ExpansionIndicatorWhenCollapsed;
            }
        }

    }
}
