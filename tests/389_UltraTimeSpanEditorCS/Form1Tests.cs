/*
 * Exercises the time span sample form. Its editor "ultraTimeSpanEditor1" is set up at load, and
 * combos, check boxes and two smaller time span editors drive its format, look and
 * MinValue/MaxValue range. Open shows the form and pumps messages so load handlers have run before
 * any state is read. A refused range raises a modal message box, so those sets are wrapped in
 * CloseNextMessageBox, which dismisses the box from a timer while the set call is blocked.
 * Edit-mode exits are checked by calling the form's private BeforeExitEditMode handlers through
 * reflection.
 */
using System;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win;
using Infragistics.Win.UltraWinEditors;
using UltraTimeSpanEditor_CS;
using Xunit;

public class Form1Tests
{
    /// <summary>
    /// Single throws on a missing or duplicated name, so lookups fail loudly.
    /// </summary>
    static T Find<T>(Form form, string name) where T : Control
    {
        return (T)form.Controls.Find(name, true).Single();
    }

    static Form1 Open()
    {
        var form = new Form1();
        form.Show();
        Application.DoEvents();
        return form;
    }

    // Closes the message box the form shows (it is modal) and hands back its caption.
    static string CloseNextMessageBox(Action show)
    {
        string text = null;
        // A WinForms timer ticks on the UI thread even while show() is blocked in the box's modal
        // loop, which is what lets the tick close it.
        var timer = new Timer { Interval = 200 };
        timer.Tick += (s, e) =>
        {
            foreach (Form f in Application.OpenForms.Cast<Form>().ToList())
                if (f.GetType().Name.Contains("MessageBox"))
                {
                    text = f.Text;
                    f.Close();
                    timer.Stop();
                }
        };
        timer.Start();
        // If show never opens a box, it simply returns and text stays null. The finally stops the
        // timer in every case, so it cannot fire during a later test.
        try { show(); }
        finally { timer.Stop(); timer.Dispose(); }
        return text;
    }

    [Fact]
    public void Load_SetsTheEditorsStartingSettings()
    {
        var form = Open();
        try
        {
            var editor = Find<UltraTimeSpanEditor>(form, "ultraTimeSpanEditor1");
            Assert.Equal(TimeSpanFormat.Days, editor.Format);
            Assert.Equal(DefaultableBoolean.True, editor.UseOsThemes);
            Assert.True(editor.SpinButtonVisible);
            // The starting value is one day, which shows as "1 days" in Days format, as a later
            // test asserts.
            Assert.Equal(TimeSpan.FromDays(1), editor.TimeSpan);
            // Assert.Same proves the grid edits the editor's own FormatInfo object, so changes
            // made in the grid reach the editor.
            Assert.Same(editor.FormatInfo, Find<PropertyGrid>(form, "pgFormatInfo").SelectedObject);
        }
        finally { form.Close(); }
    }

    [Fact]
    public void FormatCombo_SetsTheFormat()
    {
        var form = Open();
        try
        {
            var editor = Find<UltraTimeSpanEditor>(form, "ultraTimeSpanEditor1");
            var combo = Find<UltraComboEditor>(form, "cmbTimeSpanFormat");
            // Combo index to format, as asserted: 0 is Minutes, 1 is Hours and 3 is Weeks. Index 2
            // is not checked here.
            combo.SelectedIndex = 0;
            Assert.Equal(TimeSpanFormat.Minutes, editor.Format);
            combo.SelectedIndex = 1;
            Assert.Equal(TimeSpanFormat.Hours, editor.Format);
            combo.SelectedIndex = 3;
            Assert.Equal(TimeSpanFormat.Weeks, editor.Format);
        }
        finally { form.Close(); }
    }

    [Fact]
    public void MinAndMaxEditors_SetTheRange()
    {
        var form = Open();
        try
        {
            var editor = Find<UltraTimeSpanEditor>(form, "ultraTimeSpanEditor1");
            // The maximum is raised first. With the starting maximum, a minimum of 3 days is
            // already refused (next test), so the order matters for larger minimums.
            Find<UltraTimeSpanEditor>(form, "maxTimeSpanEditor").TimeSpan = TimeSpan.FromDays(5);
            Assert.Equal(TimeSpan.FromDays(5), editor.MaxValue);
            Find<UltraTimeSpanEditor>(form, "minTimeSpanEditor").TimeSpan = TimeSpan.FromDays(2);
            Assert.Equal(TimeSpan.FromDays(2), editor.MinValue);
        }
        finally { form.Close(); }
    }

    [Fact]
    public void MinAboveMax_IsRefusedWithAMessage()
    {
        var form = Open();
        try
        {
            var editor = Find<UltraTimeSpanEditor>(form, "ultraTimeSpanEditor1");
            var min = Find<UltraTimeSpanEditor>(form, "minTimeSpanEditor");
            var before = editor.MinValue;
            // With the starting maximum, 3 days lies above it. The form shows a box captioned
            // "UltraTimeSpanEditor" and leaves MinValue unchanged.
            string text = CloseNextMessageBox(() => min.TimeSpan = TimeSpan.FromDays(3));
            Assert.Equal("UltraTimeSpanEditor", text);
            Assert.Equal(before, editor.MinValue);

            // Leaving the minimum editor is cancelled while it is above the maximum.
            var args = new BeforeExitEditModeEventArgs();
            // The refused value was only kept out of MinValue; the min editor itself was given 3
            // days, and its exit handler must cancel in that state.
            typeof(Form1).GetMethod("minTimeSpanEditor_BeforeExitEditMode", BindingFlags.NonPublic | BindingFlags.Instance)
                .Invoke(form, new object[] { min, args });
            Assert.True(args.Cancel);
        }
        finally { form.Close(); }
    }

    [Fact]
    public void MaxBelowMin_IsRefusedWithAMessage()
    {
        var form = Open();
        try
        {
            var editor = Find<UltraTimeSpanEditor>(form, "ultraTimeSpanEditor1");
            var max = Find<UltraTimeSpanEditor>(form, "maxTimeSpanEditor");
            // First sets a 3-to-4-day range, so a maximum of 2 days falls below the minimum and is
            // refused, leaving MaxValue at 4 days.
            max.TimeSpan = TimeSpan.FromDays(4);
            Find<UltraTimeSpanEditor>(form, "minTimeSpanEditor").TimeSpan = TimeSpan.FromDays(3);
            string text = CloseNextMessageBox(() => max.TimeSpan = TimeSpan.FromDays(2));
            Assert.Equal("UltraTimeSpanEditor", text);
            Assert.Equal(TimeSpan.FromDays(4), editor.MaxValue);

            var args = new BeforeExitEditModeEventArgs();
            typeof(Form1).GetMethod("maxTimeSpanEditor_BeforeExitEditMode", BindingFlags.NonPublic | BindingFlags.Instance)
                .Invoke(form, new object[] { max, args });
            Assert.True(args.Cancel);
        }
        finally { form.Close(); }
    }

    [Fact]
    public void StyleCombosAndCheckBoxes_SetTheEditorsLook()
    {
        var form = Open();
        try
        {
            var editor = Find<UltraTimeSpanEditor>(form, "ultraTimeSpanEditor1");
            Find<UltraComboEditor>(form, "cmbBorderStyle").Value = UIElementBorderStyle.Dotted;
            Assert.Equal(UIElementBorderStyle.Dotted, editor.BorderStyle);
            Find<UltraComboEditor>(form, "cmbDisplayStyle").Value = EmbeddableElementDisplayStyle.Standard;
            Assert.Equal(EmbeddableElementDisplayStyle.Standard, editor.DisplayStyle);
            Find<UltraComboEditor>(form, "cmbSpinBtnAlignment").Value = ButtonAlignment.Right;
            Assert.Equal(ButtonAlignment.Right, editor.SpinButtonAlignment);
            Find<UltraCheckEditor>(form, "chkOSThemes").Checked = false;
            Assert.Equal(DefaultableBoolean.False, editor.UseOsThemes);
            Find<UltraCheckEditor>(form, "chkSpinButtonVisible").Checked = false;
            Assert.False(editor.SpinButtonVisible);
        }
        finally { form.Close(); }
    }

    [Fact]
    public void SpinAndTypedText_FollowTheChosenFormat()
    {
        var form = Open();
        try
        {
            var editor = Find<UltraTimeSpanEditor>(form, "ultraTimeSpanEditor1");
            // In Days format the text is "<n> days". The Up key spins one unit of the current
            // format, taking 1 day to 2 days.
            Assert.Equal("1 days", editor.Text);
            typeof(UltraTimeSpanEditor).GetMethod("OnKeyDown", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(editor, new object[] { new KeyEventArgs(Keys.Up) });
            Assert.Equal(TimeSpan.FromDays(2), editor.TimeSpan);
            // Index 1 is Hours, so the same 2 days now reads "48 hours".
            Find<UltraComboEditor>(form, "cmbTimeSpanFormat").SelectedIndex = 1;
            Assert.Equal("48 hours", editor.Text);
            // Typed text with no unit is read in the current format's unit when the editor is
            // left: "90" becomes 90 hours and is shown back with the unit text appended.
            editor.Text = "90";
            typeof(UltraTimeSpanEditor).GetMethod("OnLeave", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(editor, new object[] { EventArgs.Empty });
            Assert.Equal(TimeSpan.FromHours(90), editor.TimeSpan);
            Assert.Equal("90 hours", editor.Text);
        }
        finally { form.Close(); }
    }
}
