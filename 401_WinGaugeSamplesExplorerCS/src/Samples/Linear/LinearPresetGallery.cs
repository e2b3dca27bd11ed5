/*
 * Fills a combo box with the names of the XML presets in the working folder's Presets\Linear
 * directory and loads the chosen one into the gauge control; selecting the first entry on load
 * raises ValueChanged, so a preset is shown as soon as the form opens.
 */
using System;
using System.Windows.Forms;
using Infragistics.Win.UltraWinGauge;
using Infragistics.Win.Misc;
using System.IO;
using Infragistics.UltraGauge.Resources;
using Infragistics.Win.UltraWinEditors;

namespace WinGaugeSamplesExplorerCS.Samples.Linear
{
    public class LinearPresetGallery : Form
    {
        private string _PresetsPath = System.IO.Path.Combine(Config.WorkingFolder, @"Presets\Linear");
        private UltraExpandableGroupBox ultraExpandableGroupBox1;
        private UltraGauge ultraGauge1;
        private UltraComboEditor ultraComboEditor1;
        private UltraExpandableGroupBoxPanel ultraExpandableGroupBoxPanel1;


        public LinearPresetGallery()
        {
            InitializeComponent();
        }


        private void InitializeComponent()
        {
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(LinearPresetGallery));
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
            // LinearPresetGallery
            // 
            resources.ApplyResources(this, "$this");
            this.Controls.Add(this.ultraGauge1);
            this.Controls.Add(this.ultraExpandableGroupBox1);
            this.Name = "LinearPresetGallery";
            this.Load += new System.EventHandler(this.LinearPresetGallery_Load);
            ((System.ComponentModel.ISupportInitialize)(this.ultraExpandableGroupBox1)).EndInit();
            this.ultraExpandableGroupBox1.ResumeLayout(false);
            this.ultraExpandableGroupBoxPanel1.ResumeLayout(false);
            this.ultraExpandableGroupBoxPanel1.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.ultraComboEditor1)).EndInit();
            this.ResumeLayout(false);

        }


        private string PresetsPath
        {
            get
            { return this._PresetsPath; }
        }


        private void LinearPresetGallery_Load(object sender, EventArgs e)
        {
            DirectoryInfo d = new DirectoryInfo(this.PresetsPath);

            foreach (FileInfo f in d.GetFiles("*.xml"))
            {
                // Only the bare file name is stored, so the ValueChanged handler has to join it
                // back onto PresetsPath.
                ultraComboEditor1.Items.Add(f.Name);
            }

            ultraComboEditor1.SelectedIndex = 0;
        }


        private void ultraComboEditor1_ValueChanged(object sender, EventArgs e)
        {
            // Removes the gauges of the previous selection before the next preset is loaded.
            ultraGauge1.Gauges.Clear();
            // For example, choosing "A.xml" loads WorkingFolder\Presets\Linear\A.xml.
            ultraGauge1.LoadPreset(System.IO.Path.Combine(this.PresetsPath, ultraComboEditor1.SelectedItem.DisplayText), true);
        }
    }
}
