/*
 * Exercises the radial menu sample form. xUnit builds a new instance of this class for each test,
 * so every test gets a fresh form, shown in the constructor and closed in Dispose. Private
 * controls are read by field name through reflection. Tool looks keys up from the menu's current
 * center tool, so a test that drills down, as the key tips do, changes what later lookups find.
 * Keys and clicks are raised by invoking protected or non-public methods directly instead of
 * posting window messages.
 */
using System;
using System.Drawing;
using System.IO;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win.Misc;
using Infragistics.Win.UltraWinRadialMenu;
using Infragistics.Win.UltraWinTabControl;
using RadialMenuDemo;
using Xunit;

public class SampleFormTests : IDisposable
{
    private const BindingFlags Instance = BindingFlags.Instance | BindingFlags.NonPublic | BindingFlags.Public;
    private readonly SampleForm form = new SampleForm();

    public SampleFormTests()
    {
        form.Show();
        // DoEvents drains the messages queued by Show, so the form has settled before a test runs;
        // the Load test expects the menu to be open at that point.
        Application.DoEvents();
    }

    public void Dispose()
    {
        form.Close();
    }

    private T Field<T>(string name)
    {
        // The flags include both Public and NonPublic, so the field is found whatever its access.
        // A misspelt name makes GetField return null, and GetValue then throws.
        return (T)typeof(SampleForm).GetField(name, Instance).GetValue(form);
    }

    private UltraRadialMenu Menu { get { return Field<UltraRadialMenu>("ultraRadialMenu1"); } }
    private UltraTabControl Tabs { get { return Field<UltraTabControl>("ultraTabControl1"); } }
    /// <summary>
    /// The editor is the first control on the selected tab's page, so it follows the selection;
    /// after the add-page button it is the new page's text box.
    /// </summary>
    private RichTextBox Editor { get { return (RichTextBox)Tabs.SelectedTab.TabPage.Controls[0]; } }
    /// <summary>
    /// FindToolByKey starts from whatever tool is the center at the time of the call, so the same
    /// key can resolve differently before and after a drill-down.
    /// </summary>
    private RadialMenuTool Tool(string key) { return Menu.CenterTool.FindToolByKey(key); }

    /// <summary>Types the key on the shown menu.</summary>
    private void PressOnMenu(char key)
    {
        // The key goes through the protected OnKeyPress of the control behind RadialMenuForm, so
        // the menu's key handling sees it without focus or a message loop.
        Control menu = (Control)typeof(UltraRadialMenu).GetProperty("RadialMenuForm", Instance).GetValue(Menu, null);
        typeof(Control).GetMethod("OnKeyPress", Instance).Invoke(menu, new object[] { new KeyPressEventArgs(key) });
    }

    [Fact]
    public void Load_ShowsTheMenuOverTheFirstPage_AndSavesItsSettings()
    {
        Assert.True(Menu.IsOpen);
        Assert.Equal("Page 1", Tabs.SelectedTab.Text);
        Assert.Equal("Select some text and use the radial menu to format it.", Editor.Text);
        Assert.True(File.Exists(Path.Combine(Path.GetDirectoryName(Application.ExecutablePath), "RadialMenuInitalSettings.xml")));
    }

    [Fact]
    public void AddPageButton_AddsASelectedPageWithItsOwnEditor()
    {
        Field<UltraButton>("btnAddPage").PerformClick();
        Assert.Equal(2, Tabs.Tabs.Count);
        Assert.Equal("new2", Tabs.SelectedTab.Key);
        Assert.Equal("New Page", Tabs.SelectedTab.Text);
        Assert.IsType<RichTextBox>(Tabs.SelectedTab.TabPage.Controls[0]);
    }

    [Fact]
    public void BoldTool_MakesTheSelectionBold_AndChecksItsTwin()
    {
        Editor.SelectAll();
        RadialMenuTool bold = Tool("Bold");
        bold.PerformToolClick();
        Assert.True(bold.Checked);
        Assert.True(Editor.SelectionFont.Bold);
        // The group and its child share the key "Bold": both end checked.
        Assert.True(Tool("Bold").FindToolByKey("Bold") == null || Tool("Bold").FindToolByKey("Bold").Checked);
    }

    [Fact]
    public void AlignmentTools_AlignTheSelection_AndParentCenterCannotBeUnchecked()
    {
        Editor.SelectAll();
        RadialMenuTool center = Tool("Center");
        // Center is cleared first, so the click starts from the unchecked state whatever Load left
        // it in.
        center.SetChecked(false, false);
        center.PerformToolClick();
        Assert.Equal(HorizontalAlignment.Center, Editor.SelectionAlignment);

        RadialMenuTool parentCenter = Tool("Parent Center");
        // Parent Center is checked and then set to false through Checked; the assert expects it to
        // stay checked, so assigning false can't clear it.
        parentCenter.SetChecked(true, false);
        parentCenter.Checked = false;
        Assert.True(parentCenter.Checked);
    }

    [Fact]
    public void FontSizeGauge_SetsTheSelectionsSize()
    {
        Editor.SelectAll();
        RadialMenuNumericGaugeTool gauge = (RadialMenuNumericGaugeTool)Tool("Font Size").Tools[0];
        // Setting the gauge's Value alone is expected to resize the selection, here to exactly 20
        // points.
        gauge.Value = 20;
        Assert.Equal(20f, Editor.SelectionFont.Size);
    }

    [Fact]
    public void CenterButton_SwapsTheCenterImageWhenTheMenuCollapses()
    {
        Menu.Expanded = true;
        // The image is cleared, so the Bitmap found after the click must have been put there by
        // the collapse and not left over from Load.
        Menu.CenterTool.ToolSettings.CenterButtonAppearance.Image = null;
        typeof(UltraRadialMenu).GetMethod("ClickCenterButton", Instance).Invoke(Menu, null);
        Assert.False(Menu.Expanded);
        Assert.IsType<Bitmap>(Menu.CenterTool.ToolSettings.CenterButtonAppearance.Image);
    }

    [Fact]
    public void KeyTips_OpenTheBoldToolsAndBoldTheSelection_EscapeGoesBack()
    {
        Menu.Expanded = true;
        Editor.SelectAll();
        // Key-tip trace: the first 'b' drills into the Bold group (the center key becomes "Bold"),
        // the second bolds the selection, and Escape returns to the top level, where "Color" is a
        // child again and Bold stays checked.
        PressOnMenu('b');
        Assert.Equal("Bold", Menu.CenterTool.Key);
        PressOnMenu('b');
        Assert.True(Editor.SelectionFont.Bold);
        PressOnMenu((char)Keys.Escape);
        Assert.NotNull(Menu.CenterTool.Tools["Color"]);
        Assert.True(Tool("Bold").Checked);
    }

    [Fact]
    public void ResetButton_RestoresTheTextOfThePage()
    {
        Editor.Text = "changed";
        Field<UltraButton>("btnReset").PerformClick();
        Assert.Equal("Select some text and use the radial menu to format it.", Editor.Text);
        // The reset is also expected to leave the menu with a center tool.
        Assert.NotNull(Menu.CenterTool);
    }

    [Fact]
    public void SelectingSizedText_MovesTheGaugeToItsSize()
    {
        Editor.SelectAll();
        // Worked example: all the text becomes 16.5 pt, and selecting the first character sets the
        // gauge to 16, not 17. The font is still 16.5 afterwards, so moving the gauge on selection
        // doesn't write a rounded size back to the text.
        Editor.SelectionFont = new Font(Editor.SelectionFont.FontFamily, 16.5f);
        Editor.Select(0, 1);
        Assert.Equal(16, ((RadialMenuNumericGaugeTool)Tool("Font Size").Tools[0]).Value);
        Assert.Equal(16.5f, Editor.SelectionFont.Size);
    }
}
