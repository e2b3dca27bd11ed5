/*
 * These tests check the sample form's three controls and the data helper that feeds them. The
 * multi-column combo and the combo editor each have buttons to check all, uncheck all and reset,
 * plus option editors that write into the control's CheckedListSettings. The tests set the
 * options, press the buttons and compare the control's text and value with the list views that
 * mirror checked items. A last test reads tables from the data file directly. Run owns each form's
 * lifetime, and Find locates controls anywhere in the form's control tree.
 */
using System;
using System.Collections;
using System.Data;
using System.Drawing;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win;
using Infragistics.Win.Misc;
using Infragistics.Win.UltraWinEditors;
using Infragistics.Win.UltraWinGrid;
using Infragistics.Win.UltraWinListView;
using MultiSelect_Combos_CS;
using Xunit;

namespace MultiSelectCombosCS.Tests
{
    public class Form1Tests
    {
        internal static void Run(Action<Form1> check)
        {
            Form1 form = new Form1();
            try
            {
                form.Show();
                check(form);
            }
            finally
            {
                form.Close();
            }
        }

        internal static T Find<T>(Form form, string name) where T : Control
        {
            // Searches every nested control; Single throws if the name matches no control or more
            // than one.
            return (T)form.Controls.Find(name, true).Single();
        }

        static string[] Texts(UltraListView list)
        {
            // Reads items by position; an item whose Value is null makes ToString throw.
            return Enumerable.Range(0, list.Items.Count).Select(i => list.Items[i].Value.ToString()).ToArray();
        }

        [Fact]
        public void Combo_CheckAllListsEveryItemAndUncheckAllNone()
        {
            Run(form =>
            {
                UltraCombo combo = Find<UltraCombo>(form, "ultraCombo");
                UltraListView list = Find<UltraListView>(form, "lstSelectedComboItems");
                Find<UltraButton>(form, "btnCheckAllCombo").PerformClick();
                Assert.Equal(combo.Rows.Count, list.Items.Count);
                Assert.True(list.Items.Count > 1);
                // The mirror list follows row order: the first row's Exclamation value comes
                // first.
                Assert.Equal(combo.Rows[0].Cells["Exclamation"].Value, list.Items[0].Value);
                // With check all, the combo's Value is an IList holding one entry per checked row.
                Assert.Equal(list.Items.Count, ((IList)combo.Value).Count);
                Find<UltraButton>(form, "btnUncheckAllCombo").PerformClick();
                Assert.Equal(0, list.Items.Count);
            });
        }

        [Fact]
        public void Combo_SettingsFollowTheOptionEditorsAndReset()
        {
            Run(form =>
            {
                UltraCombo combo = Find<UltraCombo>(form, "ultraCombo");
                Find<UltraComboEditor>(form, "cmbComboItemCheckArea").Value = ItemCheckArea.CheckBox;
                Find<UltraTextEditor>(form, "txtComboListSeparator").Value = ";";
                Find<UltraComboEditor>(form, "cmbComboEditorValueSource").Value = EditorWithComboValueSource.SelectedItem;
                Assert.Equal(ItemCheckArea.CheckBox, combo.CheckedListSettings.ItemCheckArea);
                Assert.Equal(";", combo.CheckedListSettings.ListSeparator);
                Assert.Equal(EditorWithComboValueSource.SelectedItem, combo.CheckedListSettings.EditorValueSource);
                Find<UltraButton>(form, "btnCheckAllCombo").PerformClick();
                Find<UltraButton>(form, "btnResetCombo").PerformClick();
                // Reset puts the option editors back to their defaults and empties the mirror
                // list, even after check all.
                Assert.Equal(ItemCheckArea.Default, Find<UltraComboEditor>(form, "cmbComboItemCheckArea").Value);
                Assert.Equal(", ", Find<UltraTextEditor>(form, "txtComboListSeparator").Value);
                Assert.Equal(0, Find<UltraListView>(form, "lstSelectedComboItems").Items.Count);
            });
        }

        [Fact]
        public void Combo_ANewListSeparatorJoinsTheCheckedItemsAtOnce()
        {
            Run(form =>
            {
                UltraCombo combo = Find<UltraCombo>(form, "ultraCombo");
                Find<UltraButton>(form, "btnCheckAllCombo").PerformClick();
                Find<UltraTextEditor>(form, "txtComboListSeparator").Value = ";";
                // The expected text joins each row's Exclamation cell text with the new separator.
                // This shows the text is rebuilt as soon as the separator changes, with no further
                // check.
                string[] texts = combo.Rows.Cast<UltraGridRow>().Select(r => r.Cells["Exclamation"].Text).ToArray();
                Assert.Equal(string.Join(";", texts), combo.Text);
            });
        }

        [Fact]
        public void Editor_CheckedAndIndeterminateItemsAreListedApart()
        {
            Run(form =>
            {
                UltraComboEditor editor = Find<UltraComboEditor>(form, "ultraComboEditor");
                Find<UltraButton>(form, "btnCheckAllComboEditor").PerformClick();
                UltraListView selected = Find<UltraListView>(form, "lstComboEditorSelectedItems");
                Assert.Equal(editor.Items.Cast<ValueListItem>().Select(i => i.DisplayText).ToArray(), Texts(selected));
                ((ICheckedItemList)editor.Items.ValueList).SetCheckState(0, CheckState.Indeterminate);
                Assert.Equal(new[] { editor.Items[0].DisplayText }, Texts(Find<UltraListView>(form, "lstComboEditorIndeterminateItems")));
                Assert.Equal(editor.Items.Count - 1, selected.Items.Count);
                Find<UltraButton>(form, "btnUncheckAllComboEditor").PerformClick();
                Assert.Equal(0, selected.Items.Count);
            });
        }

        [Fact]
        public void Editor_ItsListShowsACheckBoxByEachItemAndItsTextJoinsTheCheckedItems()
        {
            Run(form =>
            {
                UltraComboEditor editor = Find<UltraComboEditor>(form, "ultraComboEditor");
                Find<UltraComboEditor>(form, "cmbComboEditorCheckBoxStyle").Value = CheckStyle.CheckBox;
                Find<UltraTextEditor>(form, "txtComboEditorListSeparator").Value = "/";
                // A mouse down 5 pixels from the right edge opens the check list.
                typeof(Control).GetMethod("OnMouseDown", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(editor, new object[] { new MouseEventArgs(MouseButtons.Left, 1, editor.Width - 5, 5, 0) });
                ContextMenuStrip list = (ContextMenuStrip)typeof(UltraComboEditor).GetField("checkList", BindingFlags.Instance | BindingFlags.NonPublic).GetValue(editor);
                Assert.Equal(editor.Items.Count, list.Items.Count);
                list.Items[0].PerformClick();
                // Items 0 and 2 are clicked and item 1 is skipped. The text joins only the clicked
                // ones with "/", and the selected list mirrors them in order.
                list.Items[2].PerformClick();
                Assert.Equal(CheckState.Checked, ((ToolStripMenuItem)list.Items[2]).CheckState);
                Assert.Equal(CheckState.Unchecked, ((ToolStripMenuItem)list.Items[1]).CheckState);
                Assert.Equal(editor.Items[0].DisplayText + "/" + editor.Items[2].DisplayText, editor.Text);
                Assert.Equal(new[] { editor.Items[0].DisplayText, editor.Items[2].DisplayText }, Texts(Find<UltraListView>(form, "lstComboEditorSelectedItems")));
                list.Close();
            });
        }

        [Fact]
        public void Editor_SettingsFollowTheOptionEditorsAndReset()
        {
            Run(form =>
            {
                UltraComboEditor editor = Find<UltraComboEditor>(form, "ultraComboEditor");
                Find<UltraComboEditor>(form, "cmbComboEditorCheckBoxStyle").Value = CheckStyle.TriStateCheck;
                Find<UltraComboEditor>(form, "cmbComboEditorCheckBoxAlignment").Value = ContentAlignment.MiddleRight;
                Find<UltraComboEditor>(form, "cmbComboEditorEditorValueSource").Value = EditorWithComboValueSource.SelectedItem;
                Find<UltraComboEditor>(form, "cmbComboEditorItemCheckArea").Value = ItemCheckArea.CheckBox;
                Find<UltraTextEditor>(form, "txtComboEditorListSeparator").Value = "|";
                Assert.Equal(CheckStyle.TriStateCheck, editor.CheckedListSettings.CheckBoxStyle);
                Assert.Equal(ContentAlignment.MiddleRight, editor.CheckedListSettings.CheckBoxAlignment);
                Assert.Equal(EditorWithComboValueSource.SelectedItem, editor.CheckedListSettings.EditorValueSource);
                Assert.Equal(ItemCheckArea.CheckBox, editor.CheckedListSettings.ItemCheckArea);
                Assert.Equal("|", editor.CheckedListSettings.ListSeparator);
                Find<UltraButton>(form, "btnResetComboEditor").PerformClick();
                // Reset returns each option editor to its default: no check box, left-middle
                // alignment and the default value source.
                Assert.Equal(CheckStyle.None, Find<UltraComboEditor>(form, "cmbComboEditorCheckBoxStyle").Value);
                Assert.Equal(ContentAlignment.MiddleLeft, Find<UltraComboEditor>(form, "cmbComboEditorCheckBoxAlignment").Value);
                Assert.Equal(EditorWithComboValueSource.Default, Find<UltraComboEditor>(form, "cmbComboEditorEditorValueSource").Value);
            });
        }

        [Fact]
        public void Grid_ShowsTheOrders_WithAnEmployeePickerOnShipName()
        {
            Run(form =>
            {
                UltraGrid grid = Find<UltraGrid>(form, "ultraGrid1");
                UltraComboEditor picker = Find<UltraComboEditor>(form, "ultraComboEditor1");
                UltraGridBand band = grid.DisplayLayout.Bands[0];
                // The grid shows the orders, and the ShipName column is edited with the employee
                // picker. That picker lists the employees by first name, keyed by employee ID.
                Assert.Equal(36, grid.Rows.Count);
                Assert.Same(picker, band.Columns["ShipName"].EditorComponent);
                Assert.Equal(250, band.Columns["ShipName"].Width);
                Assert.True(band.Columns["ShipRegion"].Hidden);
                Assert.False(band.Columns["OrderDate"].Hidden);
                Assert.Equal("FirstName", picker.DisplayMember);
                Assert.Equal("EmployeeID", picker.ValueMember);
                Assert.Equal(9, ((DataTable)picker.DataSource).Rows.Count);
                // The picker's value comes from its checked items, joined by a comma and a space.
                Assert.Equal(EditorWithComboValueSource.CheckedItems, picker.CheckedListSettings.EditorValueSource);
                Assert.Equal(", ", picker.CheckedListSettings.ListSeparator);
            });
        }

        [Fact]
        public void DataHelper_ReadsTheTablesFromTheSettingsDataFile()
        {
            // A table read through the helper is named after its source table and is not attached
            // to any DataSet.
            DataTable orders = new DataHelper("NWind.mdb").GetTable("Orders");
            Assert.Equal("Orders", orders.TableName);
            Assert.Null(orders.DataSet);
            Assert.True(orders.Columns.Contains("ShipName"));
            Assert.Equal(9, new DataHelper("NWind.mdb").GetTable("Employees").Rows.Count);
        }
    }
}
