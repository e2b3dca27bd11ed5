/*
 * Lists the gauge samples in a two-level tree whose leaves are tagged with the Form type of each
 * sample. Selecting a leaf closes the previous sample, creates an instance of the tagged type and
 * hosts it, borderless, in the panel beside the tree; CurrentSample holds it until the next
 * selection. On load the first group's first sample is selected, so a sample shows at start.
 */
using System;
using System.Windows.Forms;
using WinGaugeSamplesExplorerCS.Samples.Digital;
using WinGaugeSamplesExplorerCS.Samples.Linear;
using WinGaugeSamplesExplorerCS.Samples.Radial;

namespace WinGaugeSamplesExplorerCS
{
    /// <summary>
    /// The explorer's main form: lists the gauge samples by group and shows the selected one
    /// in the panel beside the list.
    /// </summary>
    public class SamplesExplorerMain : Form
    {
        internal readonly TreeView treeSamples = new TreeView();
        internal readonly Panel panelSample = new Panel();
        internal Form CurrentSample { get; private set; }

        public SamplesExplorerMain()
        {
            this.Text = "Gauge Samples Explorer";
            this.ClientSize = new System.Drawing.Size(1000, 680);

            this.panelSample.Dock = DockStyle.Fill;
            this.treeSamples.Dock = DockStyle.Left;
            this.treeSamples.Width = 220;
            this.treeSamples.HideSelection = false;
            // The Fill panel is added before the Left-docked tree so the tree takes its edge first
            // and the panel fills the rest.
            this.Controls.Add(this.panelSample);
            this.Controls.Add(this.treeSamples);

            AddGroup("Radial", "Preset Gallery", typeof(RadialPresetGallery), "Ranges", typeof(RadialRanges),
                "Dial Shape", typeof(RadialDialShape), "Precision", typeof(RadialPrecision),
                "Response", typeof(RadialResponse), "Interaction", typeof(RadialInteraction));
            AddGroup("Linear", "Preset Gallery", typeof(LinearPresetGallery), "Multiple Scales", typeof(MultipleScales));
            AddGroup("Digital", "Preset Gallery", typeof(DigitalPresetGallery));
            this.treeSamples.ExpandAll();

            this.treeSamples.AfterSelect += new TreeViewEventHandler(this.treeSamples_AfterSelect);
            this.Load += delegate { this.treeSamples.SelectedNode = this.treeSamples.Nodes[0].Nodes[0]; };
        }

        private void AddGroup(string group, params object[] samples)
        {
            TreeNode groupNode = this.treeSamples.Nodes.Add(group, group);
            // samples holds caption and type pairs: ("Preset Gallery",
            // typeof(DigitalPresetGallery)) gives one child node tagged with that type.
            for (int i = 0; i < samples.Length; i += 2)
                groupNode.Nodes.Add((string)samples[i]).Tag = samples[i + 1];
        }

        private void treeSamples_AfterSelect(object sender, TreeViewEventArgs e)
        {
            Type sampleType = e.Node.Tag as Type;
            // Group nodes carry no Tag, so selecting one leaves the current sample shown.
            if (sampleType == null)
                return;

            if (this.CurrentSample != null)
                this.CurrentSample.Close();

            Form sample = (Form)Activator.CreateInstance(sampleType);
            // TopLevel must be false before the form can be added to the panel's controls.
            sample.TopLevel = false;
            sample.FormBorderStyle = FormBorderStyle.None;
            sample.Dock = DockStyle.Fill;
            this.panelSample.Controls.Add(sample);
            sample.Show();
            this.CurrentSample = sample;
        }
    }
}
