/*
 * Each test gets a freshly shown form with a grid whose Label column and a combo editor share one
 * value list of months, then drives the form's buttons, option sets, colour pickers and simulated
 * typing and checks the auto-suggest settings on both. Label and List look the grid up again on
 * each read, so they always see the current objects.
 */
using System;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using Infragistics.Win;
using Infragistics.Win.Misc;
using Infragistics.Win.UltraWinEditors;
using Infragistics.Win.UltraWinGrid;
using Xunit;
using AutoCompleteMode = Infragistics.Win.AutoCompleteMode;

namespace AutoSuggestWithHighlight.Tests
{
    /// <summary>
    /// xUnit builds a new instance for each test and calls Dispose after it, so no form is shared
    /// between tests.
    /// </summary>
    public class AutoSuggestWithHighlightTests : IDisposable
    {
        /// <summary>
        /// The field initializer creates the form before the constructor shows it.
        /// </summary>
        private readonly Form form = new global::AutoSuggestWithHighlight.AutoSuggestWithHighlight();

        public AutoSuggestWithHighlightTests()
        {
            this.form.Show();
            // Processes pending messages so the shown form finishes its load and layout before any
            // test reads it.
            Application.DoEvents();
        }

        public void Dispose()
        {
            this.form.Close();
        }

        private T Find<T>(string name) where T : Control
        {
            return (T)this.form.Controls.Find(name, true).Single();
        }

        /// <summary>
        /// The Label column of the grid's first band.
        /// </summary>
        private UltraGridColumn Label
        {
            get { return this.Find<UltraGrid>("ultraGrid1").DisplayLayout.Bands[0].Columns["Label"]; }
        }

        /// <summary>
        /// The grid layout's value list named vList.
        /// </summary>
        private ValueList List
        {
            get { return this.Find<UltraGrid>("ultraGrid1").DisplayLayout.ValueLists["vList"]; }
        }

        [Fact]
        public void Load_SharesTheMonthListAndStartsWithContainsAndSuggestAppend()
        {
            // Same instance, not an equal copy, so highlight settings made on the list reach the
            // grid column too.
            Assert.Same(this.List, this.Label.ValueList);
            Assert.Equal(12, this.List.ValueListItems.Count);
            // Twelve months, so index 11 is the last one.
            Assert.Equal("December", this.Find<UltraComboEditor>("ultraComboEditor1").Items[11].DisplayText);
            Assert.Equal(AutoSuggestFilterMode.Contains, this.Label.AutoSuggestFilterMode);
            Assert.Equal(AutoSuggestFilterMode.Contains, this.Find<UltraComboEditor>("ultraComboEditor1").AutoSuggestFilterMode);
            Assert.Equal(AutoCompleteMode.SuggestAppend, this.Label.AutoCompleteMode);
        }

        [Fact]
        public void FontButtons_ToggleTheirOwnStyleOfTheHighlight()
        {
            // Bold and Strikeout go on; Italic, never pressed, stays Default.
            this.Find<UltraButton>("btnBold").PerformClick();
            this.Find<UltraButton>("btnStrikeout").PerformClick();
            FontData font = this.List.AutoSuggestHighlightAppearance.FontData;
            Assert.Equal(DefaultableBoolean.True, font.Bold);
            Assert.Equal(DefaultableBoolean.True, font.Strikeout);
            Assert.Equal(DefaultableBoolean.Default, font.Italic);
            // A second Bold press turns it to False, not back to Default. The FontData read
            // earlier is checked again, so the buttons change that object in place.
            this.Find<UltraButton>("btnBold").PerformClick();
            this.Find<UltraButton>("btnItalic").PerformClick();
            this.Find<UltraButton>("btnUnderline").PerformClick();
            Assert.Equal(DefaultableBoolean.False, font.Bold);
            Assert.Equal(DefaultableBoolean.True, font.Italic);
            Assert.Equal(DefaultableBoolean.True, font.Underline);
        }

        [Fact]
        public void FilterOptions_SetTheModeOnBoth_AndDefaultTurnsHighlightingOff()
        {
            UltraOptionSet filter = this.Find<UltraOptionSet>("optionAutoSuggestFilter");
            // Option 0 sets the Default filter mode and turns the formatting of filtered items
            // off; option 1 sets StartsWith and turns it back on.
            filter.CheckedIndex = 0;
            Assert.Equal(AutoSuggestFilterMode.Default, this.Label.AutoSuggestFilterMode);
            Assert.Equal(DefaultableBoolean.False, this.List.FormatFilteredItems);
            filter.CheckedIndex = 1;
            Assert.Equal(AutoSuggestFilterMode.StartsWith, this.Find<UltraComboEditor>("ultraComboEditor1").AutoSuggestFilterMode);
            Assert.Equal(DefaultableBoolean.True, this.List.FormatFilteredItems);
        }

        [Fact]
        public void AutoCompleteOptions_SetTheModeOnBoth()
        {
            // Option 2 sets Append on the grid column and the combo editor alike.
            this.Find<UltraOptionSet>("optionAutoComplete").CheckedIndex = 2;
            Assert.Equal(AutoCompleteMode.Append, this.Label.AutoCompleteMode);
            Assert.Equal(AutoCompleteMode.Append, this.Find<UltraComboEditor>("ultraComboEditor1").AutoCompleteMode);
        }

        [Fact]
        public void Typing_SuggestsTheMonthsThatContainTheText_AndAppendsWithStartsWith()
        {
            UltraComboEditor editor = this.Find<UltraComboEditor>("ultraComboEditor1");
            // Calls the protected OnKeyPress once per character, standing in for keyboard input
            // the test can't send through a message loop.
            Action<string> type = text =>
            {
                foreach (char c in text)
                    typeof(Control).GetMethod("OnKeyPress", System.Reflection.BindingFlags.NonPublic | System.Reflection.BindingFlags.Instance).Invoke(editor, new object[] { new KeyPressEventArgs(c) });
            };
            editor.Focus();
            type("ber");
            Assert.Equal("ber", editor.Text);
            // The suggestion list is a ListBox placed straight on the form; Single throws unless
            // exactly one of them is visible.
            ListBox suggestions = this.form.Controls.OfType<ListBox>().Single(l => l.Visible);
            // With Contains, "ber" matches four months, kept in the list's order.
            Assert.Equal(new[] { "September", "October", "November", "December" }, suggestions.Items.Cast<string>());
            // Switching to StartsWith, then clearing the text so the next typing starts fresh.
            this.Find<UltraOptionSet>("optionAutoSuggestFilter").CheckedIndex = 1;
            editor.Text = string.Empty;
            type("ju");
            // "ju" is completed to June, the first match in list order, and its value is 6.
            Assert.Equal("June", editor.Text);
            Assert.Equal(6, editor.Value);
            // The same suggestions ListBox found earlier is reused and now holds only the
            // StartsWith matches.
            Assert.Equal(new[] { "June", "July" }, suggestions.Items.Cast<string>());
        }

        [Fact]
        public void ColorPickers_ColourTheHighlight()
        {
            this.Find<UltraColorPicker>("ucpForeground").Color = Color.Red;
            this.Find<UltraColorPicker>("ucpBackground").Color = Color.Yellow;
            Assert.Equal(Color.Red, this.List.AutoSuggestHighlightAppearance.ForeColor);
            Assert.Equal(Color.Yellow, this.List.AutoSuggestHighlightAppearance.BackColor);
        }

        [Fact]
        public void TypingInTheGridsLabelCell_SuggestsTheMonthsThatContainTheText_AndAPickShowsItsMonth()
        {
            UltraGrid grid = this.Find<UltraGrid>("ultraGrid1");
            // Option 3 is an auto-complete mode under which the suggestion list still appears, as
            // the assertions below need.
            this.Find<UltraOptionSet>("optionAutoComplete").CheckedIndex = 3;
            grid.Focus();
            // Editing the template add row makes the grid add a new row, which becomes Rows[0].
            grid.ActiveCell = grid.Rows.TemplateAddRow.Cells["Label"];
            grid.PerformAction(UltraGridAction.EnterEditMode);
            // In edit mode the cell's editor is a ComboBox hosted in the grid's own Controls.
            ComboBox cell = grid.Controls.OfType<ComboBox>().Single();
            foreach (char c in "ber")
                typeof(Control).GetMethod("OnKeyPress", System.Reflection.BindingFlags.NonPublic | System.Reflection.BindingFlags.Instance).Invoke(cell, new object[] { new KeyPressEventArgs(c) });
            Assert.Equal("ber", cell.Text);
            ListBox suggestions = this.form.Controls.OfType<ListBox>().Single(l => l.Visible);
            Assert.Equal(new[] { "September", "October", "November", "December" }, suggestions.Items.Cast<string>());

            // Down and Enter pick September; the text column keeps its month number and shows the month.
            System.Reflection.MethodInfo processCmdKey = typeof(UltraGrid).GetMethod("ProcessCmdKey", System.Reflection.BindingFlags.NonPublic | System.Reflection.BindingFlags.Instance);
            // ProcessCmdKey takes an empty Message here; Down moves onto the first suggestion and
            // Enter accepts it.
            processCmdKey.Invoke(grid, new object[] { new Message(), Keys.Down });
            processCmdKey.Invoke(grid, new object[] { new Message(), Keys.Enter });
            grid.PerformAction(UltraGridAction.ExitEditMode);
            // The cell keeps the month number as the string "9" while its Text shows the name from
            // the value list.
            Assert.Equal("9", grid.Rows[0].Cells["Label"].Value);
            Assert.Equal("September", grid.Rows[0].Cells["Label"].Text);
        }

        [Fact]
        public void WithoutAutoComplete_TheGridsLabelCellTakesTypedText_AndLeavingItShowsTheMonthTyped()
        {
            UltraGrid grid = this.Find<UltraGrid>("ultraGrid1");
            // Option 1 turns auto-complete off.
            this.Find<UltraOptionSet>("optionAutoComplete").CheckedIndex = 1;
            grid.Focus();
            grid.ActiveCell = grid.Rows.TemplateAddRow.Cells["Label"];
            // A key press on the grid itself opens the cell for editing, so the ComboBox only
            // exists after this line.
            typeof(Control).GetMethod("OnKeyPress", System.Reflection.BindingFlags.NonPublic | System.Reflection.BindingFlags.Instance).Invoke(grid, new object[] { new KeyPressEventArgs('m') });
            ComboBox cell = grid.Controls.OfType<ComboBox>().Single();
            // DropDown style lets the cell take any typed text.
            Assert.Equal(ComboBoxStyle.DropDown, cell.DropDownStyle);
            Assert.Equal("m", cell.Text);
            // Lowercase "may" still ends up as value "5" shown as May, so the match ignores case.
            cell.Text = "may";
            grid.PerformAction(UltraGridAction.ExitEditMode);
            Assert.Equal("5", grid.Rows[0].Cells["Label"].Value);
            Assert.Equal("May", grid.Rows[0].Cells["Label"].Text);
        }
    }
}
