/*
 * Shows a gallery of digital gauge presets. On load it lists the name of every XML file in the
 * Presets\Digital folder under the working folder in a combo box. Each change of the combo's value
 * clears the gauge control and loads the chosen file into it, joining the displayed file name back
 * onto the same folder path.
 */
using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using System.IO;
using Infragistics.UltraGauge.Resources;

namespace WinGaugeSamplesExplorerCS.Samples.Digital
{
	public class DigitalPresetGallery : System.Windows.Forms.Form
	{
        Infragistics.Win.Misc.UltraExpandableGroupBox ultraExpandableGroupBox1;
        Infragistics.Win.UltraWinGauge.UltraGauge ultraGauge1;
        Infragistics.Win.UltraWinEditors.UltraComboEditor ultraComboEditor1;	
        Infragistics.Win.Misc.UltraExpandableGroupBoxPanel ultraExpandableGroupBoxPanel1;

        /// <summary>
        /// Built once per form instance; listing and loading both read it, so they always use the
        /// same folder.
        /// </summary>
        private string _PresetsPath = System.IO.Path.Combine(Config.WorkingFolder, @"Presets\Digital");

		public DigitalPresetGallery()
		{
			InitializeComponent();
		}

		private void InitializeComponent()
		{
			System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(DigitalPresetGallery));
			this.ultraExpandableGroupBox1 = new Infragistics.Win.Misc.UltraExpandableGroupBox();
			this.ultraExpandableGroupBoxPanel1 = new Infragistics.Win.Misc.UltraExpandableGroupBoxPanel();
			this.ultraComboEditor1 = new Infragistics.Win.UltraWinEditors.UltraComboEditor();
			this.ultraGauge1 = new Infragistics.Win.UltraWinGauge.UltraGauge();
			((System.ComponentModel.ISupportInitialize)(this.ultraExpandableGroupBox1)).BeginInit();
			this.ultraExpandableGroupBox1.SuspendLayout();
			this.ultraExpandableGroupBoxPanel1.SuspendLayout();
			((System.ComponentModel.ISupportInitialize)(this.ultraComboEditor1)).BeginInit();
			this.SuspendLayout();
			// 
			// ultraExpandableGroupBox1
			// 
			this.ultraExpandableGroupBox1.Controls.Add(this.ultraExpandableGroupBoxPanel1);
			resources.ApplyResources(this.ultraExpandableGroupBox1, "ultraExpandableGroupBox1");
			this.ultraExpandableGroupBox1.ExpandedSize = this.ultraExpandableGroupBox1.Size;
			this.ultraExpandableGroupBox1.Name = "ultraExpandableGroupBox1";
			// 
			// ultraExpandableGroupBoxPanel1
			// 
			this.ultraExpandableGroupBoxPanel1.Controls.Add(this.ultraComboEditor1);
			resources.ApplyResources(this.ultraExpandableGroupBoxPanel1, "ultraExpandableGroupBoxPanel1");
			this.ultraExpandableGroupBoxPanel1.Name = "ultraExpandableGroupBoxPanel1";
			// 
			// ultraComboEditor1
			// 
			resources.ApplyResources(this.ultraComboEditor1, "ultraComboEditor1");
			this.ultraComboEditor1.Name = "ultraComboEditor1";
			this.ultraComboEditor1.ValueChanged += new System.EventHandler(this.ultraComboEditor1_ValueChanged);
			// 
			// ultraGauge1
			// 
			resources.ApplyResources(this.ultraGauge1, "ultraGauge1");
			this.ultraGauge1.Name = "ultraGauge1";
			// 
			// $this
			// 
			resources.ApplyResources(this, "$this");
			this.Controls.Add(this.ultraGauge1);
			this.Controls.Add(this.ultraExpandableGroupBox1);
			this.Name = "DigitalPresetGallery";
			this.Load += new System.EventHandler(this.DigitalPresetGallery_Load);
			((System.ComponentModel.ISupportInitialize)(this.ultraExpandableGroupBox1)).EndInit();
			this.ultraExpandableGroupBox1.ResumeLayout(false);
			this.ultraExpandableGroupBoxPanel1.ResumeLayout(false);
			this.ultraExpandableGroupBoxPanel1.PerformLayout();
			((System.ComponentModel.ISupportInitialize)(this.ultraComboEditor1)).EndInit();
			this.ResumeLayout(false);

		}

        private string PresetsPath
        {
            get { return _PresetsPath; }
        }

        private void DigitalPresetGallery_Load(object sender, System.EventArgs e)
        {
            System.IO.DirectoryInfo presets = new DirectoryInfo(PresetsPath);
            foreach (System.IO.FileInfo file in presets.GetFiles("*.xml"))
            {
                this.ultraComboEditor1.Items.Add(file.Name);
            }
            // Choosing the first entry raises ValueChanged, so a preset is shown without any user
            // action.
            ultraComboEditor1.SelectedIndex = 0;
        }

        private void ultraComboEditor1_ValueChanged(object sender, System.EventArgs e)
        {
            // Removes the current gauges before the chosen preset is loaded into the control.
            this.ultraGauge1.Gauges.Clear();
            this.ultraGauge1.LoadPreset(System.IO.Path.Combine(PresetsPath, ultraComboEditor1.SelectedItem.DisplayText), true);
        }

	}
}
