/*
 * Tests the radial menu text editor form. xUnit makes one instance of this class per test, so each
 * test gets a Form1 shown and loaded in the constructor and closed in Dispose. Helpers reach
 * private fields, the selected tab's RichTextBox, tools found by key from the current centre tool,
 * and the control that draws the menu. ClickMenu drives that control by calling OnMouseClick at an
 * angle and distance from its centre. Tests cover formatting the selection through tools and wedge
 * clicks, syncing the font-size gauge, and the page buttons.
 */
using System;
using System.Drawing;
using System.IO;
using System.Reflection;
using System.Threading;
using System.Windows.Forms;
using Infragistics.Win.Misc;
using Infragistics.Win.UltraWinRadialMenu;
using Infragistics.Win.UltraWinTabControl;
using RadialMenu;
using Xunit;

public class Form1Tests : IDisposable
{
    /// <summary>
    /// Public and non-public members together, so one flag set finds private fields, the protected
    /// OnMouseClick and the menu's RadialMenuForm property.
    /// </summary>
    private const BindingFlags Instance = BindingFlags.Instance | BindingFlags.NonPublic | BindingFlags.Public;
    private readonly Form1 form = new Form1();

    public Form1Tests()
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
        return (T)typeof(Form1).GetField(name, Instance).GetValue(form);
    }

    private UltraRadialMenu Menu { get { return Field<UltraRadialMenu>("ultraRadialMenu1"); } }
    private UltraTabControl Tabs { get { return Field<UltraTabControl>("ultraTabControl1"); } }
    /// <summary>
    /// The editor is the first control on the selected tab's page, so it follows whichever tab is
    /// selected.
    /// </summary>
    private RichTextBox Editor { get { return (RichTextBox)Tabs.SelectedTab.TabPage.Controls[0]; } }
    /// <summary>
    /// The search starts from whichever tool is the centre tool at the time, and that changes as
    /// the tests drill down.
    /// </summary>
    private RadialMenuTool Tool(string key) { return Menu.CenterTool.FindToolByKey(key); }
    private Control MenuControl { get { return (Control)typeof(UltraRadialMenu).GetProperty("RadialMenuForm", Instance).GetValue(Menu, null); } }

    /// <summary>Clicks the shown menu at the angle (degrees clockwise from the right) and distance from its centre.</summary>
    private void ClickMenu(double degrees, double radius)
    {
        // Screen y grows downward, so positive angles turn clockwise. The point is offset from
        // (100, 100), which ClickMenu treats as the menu's centre. For example, -90 degrees at
        // radius 90 gives (100, 10), straight above the centre, and radius 0 hits the centre
        // itself.
        double a = degrees * Math.PI / 180;
        typeof(Control).GetMethod("OnMouseClick", Instance).Invoke(MenuControl, new object[] {
            new MouseEventArgs(MouseButtons.Left, 1, (int)(100 + radius * Math.Cos(a)), (int)(100 + radius * Math.Sin(a)), 0) });
    }

    [Fact]
    public void Load_ShowsTheMenuOverTheFirstPage_AndSavesItsSettings()
    {
        Assert.True(Menu.IsOpen);
        Assert.Equal("Page 1", Tabs.SelectedTab.Text);
        Assert.Equal("Select some text and use the radial menu to format it.", Editor.Text);
        Assert.Equal("Font Type", Tool("Font Type").Text);
        Assert.True(File.Exists(Path.Combine(Path.GetDirectoryName(Application.ExecutablePath), "RadialMenuInitalSettings.xml")));
    }

    [Fact]
    public void AddPageButton_AddsASelectedPageWithItsOwnEditor()
    {
        Field<UltraButton>("ultraButton_AddPage").PerformClick();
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
        // Center starts unchecked so that the click below turns it on rather than toggling it off.
        center.SetChecked(false, false);
        center.PerformToolClick();
        Assert.Equal(HorizontalAlignment.Center, Editor.SelectionAlignment);

        RadialMenuTool parentCenter = Tool("Parent Center");
        // Once Parent Center is checked, the assignment below is expected to leave it checked.
        parentCenter.SetChecked(true, false);
        parentCenter.Checked = false;
        Assert.True(parentCenter.Checked);
    }

    [Fact]
    public void FontSizeGauge_SetsTheSelectionsSize()
    {
        Editor.SelectAll();
        // A whole size picked by the user applies even where it is the text's own size truncated.
        Editor.SelectionFont = new Font(Editor.Font.FontFamily, 20.5f);
        RadialMenuNumericGaugeTool gauge = (RadialMenuNumericGaugeTool)Tool("Font Size").Tools[0];
        gauge.Value = 20;
        Assert.Equal(20f, Editor.SelectionFont.Size);
    }

    [Fact]
    public void CenterButton_SwapsTheCenterImageWhenTheMenuExpands()
    {
        // Clearing the image first shows that ClickCenterButton assigns a new Bitmap of its own.
        Menu.CenterTool.ToolSettings.CenterButtonAppearance.Image = null;
        typeof(UltraRadialMenu).GetMethod("ClickCenterButton", Instance).Invoke(Menu, null);
        Assert.IsType<Bitmap>(Menu.CenterTool.ToolSettings.CenterButtonAppearance.Image);
    }

    [Fact]
    public void Menu_ShowsOverThePage_AndItsCentreButtonExpandsIt()
    {
        Assert.Same(form, MenuControl.Parent);
        Assert.True(MenuControl.Visible);
        Assert.True(form.ClientRectangle.Contains(MenuControl.Bounds));
        // A click at radius 0 lands on the centre button.
        ClickMenu(0, 0);
        Assert.True(Menu.Expanded);
    }

    [Fact]
    public void ColourWellPickedInTheMenu_ColoursTheSelection_AndTheCentreButtonGoesBack()
    {
        // The menu is expanded first so that the wedge clicks below land on its tools.
        ClickMenu(0, 0);
        Editor.SelectAll();
        ClickMenu(-67.5, 90);   // the Color tool's drill-down button (wedge 0)
        ClickMenu(-22.5, 90);   // Font Color's (wedge 1)
        Assert.Equal("Font Color", Menu.CenterTool.Key);
        ClickMenu(22.5, 50);    // its third colour well (wedge 2)
        Assert.Equal(((RadialMenuColorWellTool)Menu.CenterTool.Tools[2]).Color.ToArgb(), Editor.SelectionColor.ToArgb());
        // Two centre clicks step back from Font Color through Color to the level where the Color
        // tool is found again.
        ClickMenu(0, 0);
        ClickMenu(0, 0);
        Assert.NotNull(Menu.CenterTool.Tools["Color"]);
    }

    [Fact]
    public void FontSizeGaugeClickedInTheMenu_SizesTheSelection()
    {
        ClickMenu(0, 0);
        Editor.SelectAll();
        ClickMenu(-112.5, 90);  // Font Size's drill-down button (wedge 7)
        ClickMenu(90, 50);      // the gauge's fifth tick, at the bottom
        Assert.Equal(16f, Editor.SelectionFont.Size);
    }

    [Fact]
    public void FontPickedFromTheFontTypeList_ChangesTheSelectionsFont()
    {
        ClickMenu(0, 0);
        Editor.SelectAll();
        RadialMenuFontListTool fonts = (RadialMenuFontListTool)Tool("Font Type");
        ClickMenu(-22.5, 90);   // Font Type's drill-down button (wedge 1) opens the list
        // The font list keeps its drop-down in the ValueList's dropDown field; the drop-down's
        // first item hosts the ListBox of font names.
        ToolStripDropDown drop = (ToolStripDropDown)typeof(Infragistics.Win.ValueList).GetField("dropDown", Instance).GetValue(fonts.ValueList);
        ListBox list = (ListBox)((ToolStripControlHost)drop.Items[0]).Control;
        list.SelectedIndex = list.Items.IndexOf("DejaVu Serif");
        // The simulated click on the list commits the selected font as a user's click would. The
        // editor's selection and the tool's text must then both name it, and the menu must be back
        // at the level holding Color.
        typeof(Control).GetMethod("OnMouseClick", Instance).Invoke(list, new object[] { new MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0) });
        Assert.Equal("DejaVu Serif", Editor.SelectionFont.Name);
        Assert.Equal("DejaVu Serif", fonts.Text);
        Assert.NotNull(Menu.CenterTool.Tools["Color"]);
    }

    [Fact]
    public void ResetButton_RestoresTheTextOfThePage()
    {
        Editor.Text = "changed";
        Field<UltraButton>("ultraButton_Reset").PerformClick();
        Assert.Equal("Select some text and use the radial menu to format it.", Editor.Text);
        Assert.NotNull(Menu.CenterTool);
    }

    [Fact]
    public void FontSizeGaugeFollowsTheSelectedText()
    {
        Editor.SelectAll();
        Editor.SelectionFont = new Font(Editor.Font.FontFamily, 20f);
        // EvaluateFontSize copies the selection's size into the gauge, so the gauge reads 20.
        form.EvaluateFontSize();
        Assert.Equal(20, ((RadialMenuNumericGaugeTool)Tool("Font Size").Tools[0]).Value);
    }

    [Fact]
    public void Start_SyncsTheGaugeFromTheEditorWithoutWritingTheSizeBack()
    {
        // Exceptions raised by handlers during DoEvents can go to Application.ThreadException
        // rather than fail the test, so they are recorded and asserted after the form is disposed.
        Exception error = null;
        ThreadExceptionEventHandler record = (s, e) => error = e.Exception;
        Application.ThreadException += record;
        try
        {
            using (Form1 started = new Form1())
            {
                started.Show();
                Application.DoEvents();
                RichTextBox editor = (RichTextBox)((UltraTabControl)typeof(Form1).GetField("ultraTabControl1", Instance).GetValue(started)).SelectedTab.TabPage.Controls[0];
                float size = editor.SelectionFont.Size;
                started.EvaluateFontSize();
                // The size after EvaluateFontSize must equal the size before, so syncing the gauge
                // writes no changed size back to the text.
                Assert.Equal(size, editor.SelectionFont.Size);
            }
        }
        finally
        {
            Application.ThreadException -= record;
        }
        Assert.Null(error);
    }
}
