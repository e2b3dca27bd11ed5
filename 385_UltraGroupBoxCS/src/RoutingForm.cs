/*
 * Shows a fixed-size launcher dialog in which a group box holds an option set of four items, each
 * carrying a string DataValue that names one sample form. On load the first item is checked, and
 * clicking Open reads the checked item's DataValue and shows the matching form without blocking
 * this one. Captions, positions and sizes come from the form's resources through ApplyResources
 * rather than from code.
 */
namespace UltraGroupBox_CS
{
    using System;
    using System.Windows.Forms;
    using System.ComponentModel;

    /// <summary>
    /// A form hosting an option set and Open button that opens the selected sample.
    /// </summary>
    public class RoutingForm : System.Windows.Forms.Form
    {
        private Infragistics.Win.Misc.UltraGroupBox grpSamples;
        private Infragistics.Win.Misc.UltraButton btnOpen;
        private Infragistics.Win.UltraWinEditors.UltraOptionSet optionSet;

        private System.ComponentModel.Container components = null;
    
        public RoutingForm()
        {
            InitializeComponent();
        }
    
        protected override void Dispose( bool disposing )
        {
            if( disposing )
            {
                if(components != null)
                {
                    components.Dispose();
                }
            }
            base.Dispose( disposing );
        }


        private void InitializeComponent()
        {
            Infragistics.Win.ValueListItem valueListItem1 = new Infragistics.Win.ValueListItem();
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(RoutingForm));
            Infragistics.Win.ValueListItem valueListItem2 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem3 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem4 = new Infragistics.Win.ValueListItem();
            this.grpSamples = new Infragistics.Win.Misc.UltraGroupBox();
            this.optionSet = new Infragistics.Win.UltraWinEditors.UltraOptionSet();
            this.btnOpen = new Infragistics.Win.Misc.UltraButton();
            ((System.ComponentModel.ISupportInitialize)(this.grpSamples)).BeginInit();
            this.grpSamples.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.optionSet)).BeginInit();
            this.SuspendLayout();
            // 
            // grpSamples
            // 
            this.grpSamples.CaptionAlignment = Infragistics.Win.Misc.GroupBoxCaptionAlignment.Center;
            this.grpSamples.Controls.Add(this.optionSet);
            resources.ApplyResources(this.grpSamples, "grpSamples");
            this.grpSamples.Name = "grpSamples";
            // 
            // optionSet
            // 
            this.optionSet.BorderStyle = Infragistics.Win.UIElementBorderStyle.None;
            valueListItem1.DataValue = "AddingChildren";
            resources.ApplyResources(valueListItem1, "valueListItem1");
            valueListItem1.ForceApplyResources = "";
            valueListItem2.DataValue = "FindDialog";
            resources.ApplyResources(valueListItem2, "valueListItem2");
            valueListItem2.ForceApplyResources = "";
            valueListItem3.DataValue = "RotatingHeader";
            resources.ApplyResources(valueListItem3, "valueListItem3");
            valueListItem3.ForceApplyResources = "";
            valueListItem4.DataValue = "StackedGroups";
            resources.ApplyResources(valueListItem4, "valueListItem4");
            valueListItem4.ForceApplyResources = "";
            this.optionSet.Items.AddRange(new Infragistics.Win.ValueListItem[] {
            valueListItem1,
            valueListItem2,
            valueListItem3,
            valueListItem4});
            this.optionSet.ItemSpacingVertical = 35;
            resources.ApplyResources(this.optionSet, "optionSet");
            this.optionSet.Name = "optionSet";
            // 
            // btnOpen
            // 
            resources.ApplyResources(this.btnOpen, "btnOpen");
            this.btnOpen.Name = "btnOpen";
            this.btnOpen.Click += new System.EventHandler(this.btnOpen_Click);
            // 
            // RoutingForm
            // 
            resources.ApplyResources(this, "$this");
            this.Controls.Add(this.btnOpen);
            this.Controls.Add(this.grpSamples);
            this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog;
            this.MaximizeBox = false;
            this.MinimizeBox = false;
            this.Name = "RoutingForm";
            this.Load += new System.EventHandler(this.RoutingForm_Load);
            ((System.ComponentModel.ISupportInitialize)(this.grpSamples)).EndInit();
            this.grpSamples.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.optionSet)).EndInit();
            this.ResumeLayout(false);

        }

        /// <summary>
        /// Checking index 0 here means CheckedItem is the "AddingChildren" item when the dialog
        /// first appears, so Open works without the user choosing first.
        /// </summary>
        private void RoutingForm_Load(object sender, System.EventArgs e)
        {
            // Select the first item
            this.optionSet.CheckedIndex = 0;
        }

        private void btnOpen_Click(object sender, System.EventArgs e)
        {
            // We will navigate to a specific sample based
            // on the checked item. To implement this we will
            // associate each item with a different data value.
            //
            if ( null == this.optionSet.CheckedItem )
                return;

            // The keys are the DataValue strings assigned in InitializeComponent, so renaming one
            // there also needs its case changed here; a value that matches no case falls out of
            // the switch and nothing opens.
            string key = this.optionSet.CheckedItem.DataValue.ToString();
            switch(key)
            {
                case "AddingChildren":
                    // Note: This will display a non-modal form, but you should
		            // use something suitable for your application. 
                    Form form = new AddingChildrenForm();
                    // Show returns at once and a new instance is created on every click, so
                    // pressing Open twice gives two separate windows while this dialog stays
                    // usable.
                    form.Show();
                    break;

                case "FindDialog":
                    // Note: This will display a non-modal form, but you should
		            // use something suitable for your application. 
                    form = new FindDialog();
                    form.Show();
                    break;

                case "RotatingHeader":

                    // Note: This will display a non-modal form, but you should
		            // use something suitable for your application. 
                    form = new RotatingHeaderForm();
                    form.Show();
                    break;

                case "StackedGroups":

                    // Note: This will display a non-modal form, but you should
		            // use something suitable for your application. 
                    form = new StackedGroupsForm();
                    form.Show();
                    break;
            }
        }
    }
}
