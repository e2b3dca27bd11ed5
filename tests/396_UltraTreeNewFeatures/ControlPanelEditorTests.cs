/*
 * Checks that the embeddable-editors panel applies the editor control chosen in its combo box to
 * the tree's Override, and shows that same choice again when reopened. The theory runs once for
 * each of the two editor controls taken from the helper form's main form.
 */
using System;
using System.Windows.Forms;
using Infragistics.Win;
using UltraTree_NewFeatures;
using Xunit;

public class ControlPanelEditorTests : IDisposable
{
    private readonly FeatureControlPanelTests form = new FeatureControlPanelTests();

    public void Dispose()
    {
        form.Dispose();
    }

    [Theory]
    [InlineData("ultraDateTimeEditor1")]
    [InlineData("ultraFontNameEditor1")]
    public void ReopenedPanel_KeepsTheChosenEditor(string name)
    {
        // The editor control is looked up on the main form, and the same instance is then chosen
        // in the panel.
        Control editor = FeatureControlPanelTests.Find<Control>(form.main, name);
        form.UsePanel(NewFeatureType.EmbeddableEditors, panel =>
        {
            ComboBox editors = FeatureControlPanelTests.Find<ComboBox>(panel, "cboEditorControl");
            editors.SelectedItem = editor;
            FeatureControlPanelTests.Find<CheckBox>(panel, "chkUseEditor").CheckState = CheckState.Checked;
        });
        // Choosing the editor and checking Use Editor sets the tree-wide Override.EditorControl to
        // that instance.
        Assert.Same(editor, form.Tree.Override.EditorControl);

        object shown = null;
        // The panel is opened a second time to read which editor the combo box shows, without
        // changing anything.
        form.UsePanel(NewFeatureType.EmbeddableEditors, panel => shown = FeatureControlPanelTests.Find<ComboBox>(panel, "cboEditorControl").SelectedItem);
        Assert.Same(editor, shown);
        Assert.Same(editor, form.Tree.Override.EditorControl);
        // Reopening the panel leaves UseEditor on, not reset to its default.
        Assert.Equal(DefaultableBoolean.True, form.Tree.Override.UseEditor);
    }
}
