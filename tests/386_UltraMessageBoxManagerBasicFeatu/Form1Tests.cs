/*
 * Tests the message box manager sample: each test opens Form1, reads its message box info from the
 * private messageinfo field, changes combos and the check box, and checks the info's properties.
 * Other tests click the show button through PressInNextMessageBox, which starts a timer before the
 * click so its tick runs inside the modal box's message loop, records the box's caption, texts and
 * label colours, and presses a button. The recorded texts and labels go into static fields that
 * hold only the last box's values, so each test reads them right after its own call.
 */
using System;
using System.Drawing;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win;
using Infragistics.Win.UltraMessageBox;
using Infragistics.Win.UltraWinStatusBar;
using UltraMessageBoxManagerBasicFeatures_CS;
using Xunit;

public class Form1Tests
{
    static T Find<T>(Form form, string name) where T : Control
    {
        // Find searches nested controls too; Single throws unless exactly one control has the
        // name.
        return (T)form.Controls.Find(name, true).Single();
    }

    static UltraMessageBoxInfo Info(Form1 form)
    {
        return (UltraMessageBoxInfo)typeof(Form1).GetField("messageinfo", BindingFlags.Instance | BindingFlags.NonPublic).GetValue(form);
    }

    static Form1 Open()
    {
        var form = new Form1();
        form.Show();
        Application.DoEvents();
        return form;
    }

    // The texts the last message box showed (its areas' texts and its buttons').
    static string[] shownTexts;

    // Its labels' texts with their colours and their area's back colour.
    static Tuple<string, Color, Color>[] shownLabels;

    static System.Collections.Generic.IEnumerable<Control> All(Control parent)
    {
        // Depth-first: each control is followed by all its descendants, so texts come out in the
        // controls' nesting order.
        return parent.Controls.Cast<Control>().SelectMany(c => new[] { c }.Concat(All(c)));
    }

    // Presses the button of the message box the form shows (it is modal) whose text is given (null: its default button).
    static string PressInNextMessageBox(string buttonText, Action show)
    {
        string caption = null;
        var timer = new Timer { Interval = 200 };
        // Each tick looks for an open form whose type name contains MessageBox; stopping the timer
        // first keeps later ticks from handling the same box twice.
        timer.Tick += (s, e) =>
        {
            foreach (Form f in Application.OpenForms.Cast<Form>().ToList())
                if (f.GetType().Name.Contains("MessageBox"))
                {
                    timer.Stop();
                    caption = f.Text;
                    shownTexts = All(f).Select(c => c.Text).Where(t => t.Length > 0).ToArray();
                    shownLabels = All(f).OfType<Label>().Select(l => Tuple.Create(l.Text, l.ForeColor, l.Parent.BackColor)).ToArray();
                    // A null text picks the box's AcceptButton, the one Enter presses; button
                    // texts are compared with & removed, so mnemonic markers don't matter.
                    var button = buttonText == null ? (Button)f.AcceptButton : All(f).OfType<Button>().FirstOrDefault(b => b.Text.Replace("&", "") == buttonText);
                    // If no button matches, the box is closed so the blocked show call still
                    // returns.
                    if (button != null)
                        button.PerformClick();
                    else
                        f.Close();
                }
        };
        timer.Start();
        // show blocks until the box closes; the finally stops and disposes the timer even if show
        // throws, and the caption stays null if no box was found.
        try { show(); }
        finally { timer.Stop(); timer.Dispose(); }
        return caption;
    }

    [Fact]
    public void Load_FillsTheChoicesAndTheMessage()
    {
        var form = Open();
        try
        {
            var info = Info(form);
            Assert.Equal("UltraMessageBox", info.Caption);
            Assert.Equal("UltraMessageBoxManager", info.Header);
            Assert.NotNull(info.FooterAppearance.Image);
            Assert.Equal(MessageBoxIcon.Exclamation, info.Icon);
            Assert.Equal(DefaultableBoolean.True, info.ShowHelpButton);
            // The buttons combo holds one item for each MessageBoxButtons value.
            Assert.Equal(Enum.GetValues(typeof(MessageBoxButtons)).Length, Find<ComboBox>(form, "cmbMsgBoxButtons").Items.Count);
            Assert.Equal(6, Find<ComboBox>(form, "cmbMsgBoxAppearances").Items.Count);
        }
        finally { form.Close(); }
    }

    [Fact]
    public void Combos_SetTheMessageBoxsStyleButtonsAlignmentDefaultAndIcon()
    {
        var form = Open();
        try
        {
            var info = Info(form);
            Find<ComboBox>(form, "cmbMsgBoxButtons").SelectedItem = MessageBoxButtons.YesNoCancel;
            Assert.Equal(MessageBoxButtons.YesNoCancel, info.Buttons);
            Find<ComboBox>(form, "cmbBtnAlignment").SelectedItem = HAlign.Right;
            Assert.Equal(HAlign.Right, info.ButtonAlignment);
            Find<ComboBox>(form, "cmbMsgBoxDefaultButton").SelectedItem = MessageBoxDefaultButton.Button2;
            Assert.Equal(MessageBoxDefaultButton.Button2, info.DefaultButton);
            var style = Enum.GetValues(typeof(MessageBoxStyle)).Cast<MessageBoxStyle>().Last();
            Find<ComboBox>(form, "cmbBtnStyle").SelectedItem = style;
            Assert.Equal(style, info.Style);
            var icons = Find<ComboBox>(form, "cmbMsgBoxIcons");
            // The icon combo's order is not the enum's: index 0 gives Hand, 4 Question and 3 None.
            icons.SelectedIndex = 0;
            Assert.Equal(MessageBoxIcon.Hand, info.Icon);
            icons.SelectedIndex = 4;
            Assert.Equal(MessageBoxIcon.Question, info.Icon);
            icons.SelectedIndex = 3;
            Assert.Equal(MessageBoxIcon.None, info.Icon);
        }
        finally { form.Close(); }
    }

    [Fact]
    public void AppearanceCombo_ShowsThatAppearanceAndItsDescription()
    {
        var form = Open();
        try
        {
            var info = Info(form);
            // Index 4 puts the footer appearance in the grid and its description in the label;
            // index 1 the button appearance.
            Find<ComboBox>(form, "cmbMsgBoxAppearances").SelectedIndex = 4;
            Assert.Same(info.FooterAppearance, Find<PropertyGrid>(form, "pgAppearances").SelectedObject);
            Assert.Equal("The appearance of the footer.", Find<Label>(form, "lblAppearanceDescription").Text);
            Find<ComboBox>(form, "cmbMsgBoxAppearances").SelectedIndex = 1;
            Assert.Same(info.ButtonAppearance, Find<PropertyGrid>(form, "pgAppearances").SelectedObject);
        }
        finally { form.Close(); }
    }

    [Fact]
    public void HelpCheckBox_TurnsTheHelpButtonOnAndOff()
    {
        var form = Open();
        try
        {
            var info = Info(form);
            var help = Find<CheckBox>(form, "chkboxShowHelp");
            help.Checked = false;
            Assert.Equal(DefaultableBoolean.False, info.ShowHelpButton);
            help.Checked = true;
            Assert.Equal(DefaultableBoolean.True, info.ShowHelpButton);
            Assert.NotNull(info.HelpInfo);
        }
        finally { form.Close(); }
    }

    [Fact]
    public void ShowMessageBox_ReportsTheButtonPressed()
    {
        var form = Open();
        try
        {
            Find<ComboBox>(form, "cmbMsgBoxButtons").SelectedItem = MessageBoxButtons.YesNo;
            var bar = Find<UltraStatusBar>(form, "ultraStatusBar1");
            // The status bar reports the pressed button in its text and colour: gray after No,
            // light sea green after Yes.
            string caption = PressInNextMessageBox("No", () => Find<Infragistics.Win.Misc.UltraButton>(form, "btnShowMessageBox").PerformClick());
            Assert.Equal("UltraMessageBox", caption);
            Assert.Equal("The message box returned No.", bar.Text);
            Assert.Equal(Color.Gray, bar.Appearance.BackColor);
            PressInNextMessageBox("Yes", () => Find<Infragistics.Win.Misc.UltraButton>(form, "btnShowMessageBox").PerformClick());
            Assert.Equal("The message box returned Yes.", bar.Text);
            Assert.Equal(Color.LightSeaGreen, bar.Appearance.BackColor);
        }
        finally { form.Close(); }
    }

    [Fact]
    public void ShowMessageBox_ShowsHeaderPlainTextFooterAndHelp_AndEnterPressesTheDefaultButton()
    {
        var form = Open();
        try
        {
            Find<ComboBox>(form, "cmbMsgBoxButtons").SelectedItem = MessageBoxButtons.YesNoCancel;
            Find<ComboBox>(form, "cmbMsgBoxDefaultButton").SelectedItem = MessageBoxDefaultButton.Button2;
            // With YesNoCancel and the second button as default, the AcceptButton pressed by a
            // null text is No.
            PressInNextMessageBox(null, () => Find<Infragistics.Win.Misc.UltraButton>(form, "btnShowMessageBox").PerformClick());
            Assert.Equal("The message box returned No.", Find<UltraStatusBar>(form, "ultraStatusBar1").Text);
            Assert.Contains("UltraMessageBoxManager", shownTexts);
            Assert.Contains(shownTexts, t => t.StartsWith("This message box is shown by the UltraMessageBoxManager:"));
            Assert.Contains("The footer can hold formatted text and an image.", shownTexts);
            var buttons = new[] { "Yes", "No", "Cancel", "Help" };
            // Filtering keeps button texts in control order, so this checks their order and that
            // Help is shown as a fourth button.
            Assert.Equal(buttons, shownTexts.Where(buttons.Contains));
        }
        finally { form.Close(); }
    }

    [Fact]
    public void VistaStyle_ShowsTheHeaderInBlue_AndTheTextOnAWindowColouredBand()
    {
        var form = Open();
        try
        {
            Find<ComboBox>(form, "cmbBtnStyle").SelectedItem = MessageBoxStyle.Vista;
            PressInNextMessageBox(null, () => Find<Infragistics.Win.Misc.UltraButton>(form, "btnShowMessageBox").PerformClick());
            // Each tuple holds a label's text, its fore colour and its parent's back colour: the
            // header must be RGB (0, 51, 153) on the window colour.
            var header = shownLabels.Single(l => l.Item1 == "UltraMessageBoxManager");
            Assert.Equal(Color.FromArgb(0, 51, 153), header.Item2);
            Assert.Equal(SystemColors.Window, header.Item3);
            Assert.Equal(SystemColors.Window, shownLabels.Single(l => l.Item1.StartsWith("This message box")).Item3);
            // The footer sits on a band whose colour differs from the window colour behind the
            // header and text.
            Assert.NotEqual(SystemColors.Window, shownLabels.Single(l => l.Item1.StartsWith("The footer")).Item3);
        }
        finally { form.Close(); }
    }
}
