/*
 * Checks two feature panels of the new-features sample, using the FeatureControlPanelTests helper
 * form: with copying disallowed, Copy then Paste leaves a node's children unchanged, and the
 * label-sizing panel first shows both limits as Default. UsePanel takes a feature type and a
 * callback that receives that feature's panel.
 */
using System;
using System.Windows.Forms;
using UltraTree_NewFeatures;
using Xunit;

public class ControlPanelAllowTests : IDisposable
{
    private readonly FeatureControlPanelTests form = new FeatureControlPanelTests();

    public void Dispose()
    {
        form.Dispose();
    }

    [Fact]
    public void CopyButton_CopiesNothingWithAllowCopyOff_AndTheSizingPanelOpensAtDefault()
    {
        // The second root becomes the active node, so copy and paste work on it and its ten
        // children.
        form.Tree.ActiveNode = form.Tree.Nodes[1];
        form.UsePanel(NewFeatureType.CutCopyPaste, panel =>
        {
            FeatureControlPanelTests.Find<CheckBox>(panel, "chkAllowCopy").CheckState = CheckState.Unchecked;
            FeatureControlPanelTests.Find<Button>(panel, "cmdCopySelectedNodes").PerformClick();
            FeatureControlPanelTests.Find<Button>(panel, "cmdPasteNodes").PerformClick();
        });
        // The count is still 10, so Paste added nothing after the blocked copy.
        Assert.Equal(10, form.Tree.Nodes[1].Nodes.Count);

        string width = null, height = null;
        form.UsePanel(NewFeatureType.MaxLabelSizing, panel =>
        {
            width = FeatureControlPanelTests.Find<Label>(panel, "lblMaxLabelWidth").Text;
            height = FeatureControlPanelTests.Find<Label>(panel, "lblMaxLabelHeight").Text;
        });
        // Each label shows its property name followed by "(Default)" while no limit has been set.
        Assert.Equal("MaxLabelWidth (Default)", width);
        Assert.Equal("MaxLabelHeight (Default)", height);
    }
}
