/*
 * Checks the embeddable-editors form once it has loaded: the number of bound rows, the editor
 * component behind each column, the texts the cells display, how columns fit the width, the
 * caption and description, and how the date option set switches the date column's style. Each test
 * shows a new form, pumps messages once so binding and layout finish, and closes it in Dispose.
 * Find searches the whole control tree by name. Grid repeats that lookup on every read instead of
 * caching it.
 */
using System;
using System.Data;
using System.Linq;
using System.Windows.Forms;
using Infragistics.Win.UltraWinEditors;
using Infragistics.Win.UltraWinGrid;
using Xunit;
using ColumnStyle = Infragistics.Win.UltraWinGrid.ColumnStyle;

namespace EmbeddableEditors.Tests
{
    public class EmbeddableEditorsGridTests : IDisposable
    {
        private readonly EmbeddableEditors form = new EmbeddableEditors();

        public EmbeddableEditorsGridTests()
        {
            this.form.Show();
            Application.DoEvents();
        }

        public void Dispose()
        {
            this.form.Close();
        }

        private T Find<T>(string name) where T : Control
        {
            // Searching includes nested containers because the second argument is true; Single
            // fails if the name matches no control or several.
            return (T)this.form.Controls.Find(name, true).Single();
        }

        private UltraGrid Grid
        {
            get { return this.Find<UltraGrid>("ultraGrid1"); }
        }

        [Fact]
        public void Load_BindsTheTypesTable_AndGivesEachColumnItsEditor()
        {
            ColumnsCollection columns = this.Grid.DisplayLayout.Bands[0].Columns;
            Assert.Equal(5, this.Grid.Rows.Count);
            Assert.IsType<UltraNumericEditor>(columns["Numeric"].EditorComponent);
            Assert.IsType<UltraDateTimeEditor>(columns["DatePicker"].EditorComponent);
            Assert.IsType<Infragistics.Win.UltraWinProgressBar.UltraProgressBar>(columns["Progress"].EditorComponent);
            // A null editor component means the check column keeps the grid's own editor.
            Assert.Null(columns["Check"].EditorComponent);

            // The option set and combo editors show their item texts for the stored values.
            Assert.Equal(Properties.Resources.No, this.Grid.Rows[0].Cells["OptionSet"].Text);
            Assert.Equal(Properties.Resources.Yes, this.Grid.Rows[1].Cells["OptionSet"].Text);
            Assert.Equal(Properties.Resources.Item + " 3", this.Grid.Rows[2].Cells["Combo"].Text);
            Assert.Equal(123.5m, this.Grid.Rows[0].Cells["Currency"].Value);
        }

        [Fact]
        public void Load_FitsTheColumnsToTheGridsWidth()
        {
            Assert.Equal(AutoFitStyle.ResizeAllColumns, this.Grid.DisplayLayout.AutoFitStyle);
            // The Progress header's right edge must fall within 12 pixels of the grid's client
            // width, so the resized columns reach across the grid.
            Assert.InRange(this.Grid.DisplayLayout.Bands[0].Columns["Progress"].Header.GetUIElement().Rect.Right, this.Grid.ClientSize.Width - 12, this.Grid.ClientSize.Width);
        }

        [Fact]
        public void InitializeForm_SetsTheCaptionAndTheSampleDescription()
        {
            // The form manager is a private field, not a child control that Find could reach, so
            // it is read by reflection.
            Infragistics.Win.UltraWinForm.UltraFormManager manager = (Infragistics.Win.UltraWinForm.UltraFormManager)typeof(EmbeddableEditors)
                .GetField("ultraFormManager1", System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic).GetValue(this.form);
            Assert.Equal(Properties.Resources.SampleTitle, manager.FormStyleSettings.Caption);
            Assert.Equal(Resources.SamplesBrowser.SamplesBrowser.SampleDescription, this.Find<Infragistics.Extension.SampleInfoControl>("sampleInfo").SampleDescription);
        }

        [Fact]
        public void DateOption_DoNotAllowTyping_MakesTheDateColumnADropDownList_AndBack()
        {
            UltraOptionSet option = this.Find<UltraOptionSet>("optionDimeTimeEditor");
            UltraGridColumn dates = this.Grid.DisplayLayout.Bands[0].Columns["DatePicker"];
            // Index 0 is the starting choice. Setting 1 switches the column to DropDownList and
            // setting 0 restores Default, each taking effect without pumping messages.
            Assert.Equal(0, option.CheckedIndex);

            option.CheckedIndex = 1;
            Assert.Equal(ColumnStyle.DropDownList, dates.Style);

            option.CheckedIndex = 0;
            Assert.Equal(ColumnStyle.Default, dates.Style);
        }

        [Fact]
        public void DoNotAllowTyping_DateCellIsEditedWithADatePicker()
        {
            this.Find<UltraOptionSet>("optionDimeTimeEditor").CheckedIndex = 1;
            UltraGridCell cell = this.Grid.Rows[2].Cells["DatePicker"];
            this.Grid.ActiveCell = cell;
            Assert.True(this.Grid.PerformAction(UltraGridAction.EnterEditMode));

            // With the DropDownList style the grid hosts a DateTimePicker instead of a typing
            // editor. Leaving edit mode writes the picker's full value, time of day included, into
            // the cell.
            DateTimePicker picker = this.Grid.Controls.OfType<DateTimePicker>().Single();
            picker.Value = new DateTime(2020, 3, 4, 5, 6, 7);
            this.Grid.PerformAction(UltraGridAction.ExitEditMode);
            Assert.Equal(new DateTime(2020, 3, 4, 5, 6, 7), cell.Value);
        }
    }
}
