/*
 * Tests the data-chart form through its private fields: a column series and seven overlays, a tree
 * node for each overlay whose check state adds the overlay to the chart or removes it, and a track
 * bar that sets the editable overlay's value and its node's caption.
 */
using System;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Samples;
using Infragistics.Win.DataVisualization;
using Infragistics.Win.Misc;
using Infragistics.Win.UltraWinEditors;
using Infragistics.Win.UltraWinTree;
using Xunit;

public class SamplesFormTests : IDisposable
{
    private const BindingFlags Instance = BindingFlags.Instance | BindingFlags.NonPublic | BindingFlags.Public;
    private readonly SamplesForm form = new SamplesForm();

    public SamplesFormTests()
    {
        form.Show();
        Application.DoEvents();
    }

    public void Dispose()
    {
        form.Close();
    }

    private T Field<T>(string name)
    {
        return (T)typeof(SamplesForm).GetField(name, Instance).GetValue(form);
    }

    private UltraDataChart Chart { get { return (UltraDataChart)typeof(SamplesForm).GetField("DataChart", Instance).GetValue(form); } }
    private UltraTree Tree { get { return Field<UltraTree>("ultraTree1"); } }

    [Fact]
    public void Load_AddsTheColumnSeriesAndSevenOverlays_EachWithANode()
    {
        Assert.Equal(8, Chart.Series.Count);
        Assert.IsType<ColumnSeries>(Chart.Series[0]);
        Assert.Equal(7, Tree.Nodes.Count);
        Assert.Equal("Median 2.0", Tree.Nodes["Median"].Text);
        Assert.All(Tree.Nodes.Cast<UltraTreeNode>(), n => Assert.Equal(CheckState.Checked, n.CheckedState));
        // The editable overlay starts at 5.0.
        Assert.Equal(5.0, Field<ValueOverlay>("editableValueOverlay").Value);
    }

    [Fact]
    public void TrackBar_MovesTheEditableOverlay_AndRenamesItsNode()
    {
        UltraTrackBar trackBar = Field<UltraTrackBar>("ultraTrackBar1");
        trackBar.Value = 75;
        // The overlay takes a tenth of the track bar's value: 75 gives 7.5, and 26 gives 2.6.
        Assert.Equal(7.5, Field<ValueOverlay>("editableValueOverlay").Value);
        Assert.Equal("Editable 7.5", Tree.Nodes["Editable"].Text);
    }

    [Fact]
    public void TrackBar_RepaintsTheTreeWithTheNewEditableValue()
    {
        string painted = null;
        // The text is read at paint time, so a match shows the tree was repainted after the value
        // changed.
        Tree.Paint += (sender, e) => painted = Tree.Nodes["Editable"].Text;
        Field<UltraTrackBar>("ultraTrackBar1").Value = 26;
        // Lets the pending paint message run.
        Application.DoEvents();
        Assert.Equal("Editable 2.6", painted);
    }

    [Fact]
    public void UncheckingANode_RemovesItsOverlay_CheckingAddsItBack()
    {
        ValueOverlay mean = Field<ValueOverlay>("meanValueOverlay");
        Tree.Nodes["Mean"].CheckedState = CheckState.Unchecked;
        Assert.DoesNotContain(mean, Chart.Series.Cast<Series>());
        Tree.Nodes["Mean"].CheckedState = CheckState.Checked;
        Assert.Contains(mean, Chart.Series.Cast<Series>());
    }

    [Fact]
    public void TheEditableNode_TogglesTheTrackBar()
    {
        UltraTrackBar trackBar = Field<UltraTrackBar>("ultraTrackBar1");
        // Compared with the starting state, so the check holds whether the track bar began enabled
        // or disabled.
        bool enabled = trackBar.Enabled;
        Tree.Nodes["Editable"].CheckedState = CheckState.Unchecked;
        Assert.Equal(!enabled, trackBar.Enabled);
    }

    [Fact]
    public void ResetZoomButton_ResetsTheChartsWindow()
    {
        // A window half the chart's width, so a reset is visible as the width returning to 1.0.
        Chart.WindowRect = new Infragistics.Win.DataVisualization.Rectangle(0.2, 0.2, 0.5, 0.5);
        Field<UltraButton>("btnResetZoom").PerformClick();
        Assert.Equal(1.0, Chart.WindowRect.Width);
    }
}
