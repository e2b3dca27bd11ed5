using System;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win;
using Infragistics.Win.UltraWinRadialMenu;
using Infragistics.Win.UltraWinTabControl;
using RadialMenuDemo;
using Xunit;

// As the Font Type list closes, and as Escape closes the menu, the keyboard goes back to the text box that had it before the menu took it.
public class RadialKeyboardTests
{
    private const BindingFlags Instance = BindingFlags.Instance | BindingFlags.NonPublic | BindingFlags.Public;

    private static void Raise(Control control, string name, EventArgs e)
    {
        typeof(Control).GetMethod(name, Instance).Invoke(control, new object[] { e });
    }

    /// <summary>Shows the form with the keyboard in the text box; the pointer comes over the menu, a click gives it the keyboard, and its Font Type list opens.</summary>
    internal static (UltraRadialMenu Menu, Control MenuControl, RichTextBox Text, ValueList Values, ListBox List) OpenFontList(SampleForm form)
    {
        form.Show();
        Application.DoEvents();
        UltraRadialMenu menu = (UltraRadialMenu)typeof(SampleForm).GetField("ultraRadialMenu1", Instance).GetValue(form);
        UltraTabControl tabs = (UltraTabControl)typeof(SampleForm).GetField("ultraTabControl1", Instance).GetValue(form);
        Control menuControl = (Control)typeof(UltraRadialMenu).GetProperty("RadialMenuForm", Instance).GetValue(menu, null);
        RichTextBox text = (RichTextBox)tabs.SelectedTab.TabPage.Controls[0];
        text.Focus();
        Raise(menuControl, "OnMouseEnter", EventArgs.Empty);
        menuControl.Focus();
        menu.Expanded = true;
        RadialMenuTool fontType = menu.CenterTool.FindToolByKey("Font Type");
        fontType.PerformDrillDown(true);
        Application.DoEvents();
        ValueList values = (ValueList)fontType.GetType().GetProperty("ValueList", Instance).GetValue(fontType, null);
        ToolStripDropDown drop = (ToolStripDropDown)typeof(ValueList).GetField("dropDown", Instance).GetValue(values);
        return (menu, menuControl, text, values, (ListBox)((ToolStripControlHost)drop.Items[0]).Control);
    }

    [Fact]
    public void ClosingTheFontList_AndThenTheMenu_GivesTheKeyboardBackToTheTextBox()
    {
        SampleForm form = new SampleForm();
        try
        {
            var open = OpenFontList(form);
            Raise(open.List, "OnKeyDown", new KeyEventArgs(Keys.Escape));
            Application.DoEvents();
            Assert.True(open.Text.Focused);

            // Again the menu takes the keyboard; Escape collapses it and hands the keyboard back.
            open.MenuControl.Focus();
            Raise(open.MenuControl, "OnKeyPress", new KeyPressEventArgs((char)Keys.Escape));
            Assert.False(open.Menu.Expanded);
            Assert.True(open.Text.Focused);
        }
        finally
        {
            form.Close();
        }
    }
}
