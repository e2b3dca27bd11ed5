' Tests of the multi-select combo sample, which has an UltraCombo and an UltraComboEditor with
' checked lists. The sample also has buttons to check, uncheck and reset each, option editors that
' set their CheckedListSettings, and list views showing what is checked. Each test shows a fresh
' Form1 through Run, drives the buttons, option editors or checked lists, and compares the list
' views and control text with the combo rows or editor items. Controls are found by name through
' the whole control tree, so a renamed control fails at Single.
Imports Infragistics.Win
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinListView
Imports MultiSelect_Combos_VB
Imports Xunit

Public Class Form1Tests

    Private Shared Sub Run(ByVal check As Action(Of Form1))
        Dim form As New Form1()
        Try
            form.Show()
            check(form)
        Finally
            form.Close()
        End Try
    End Sub

    Private Shared Function Find(Of T As Control)(ByVal form As Form, ByVal name As String) As T
        Return DirectCast(form.Controls.Find(name, True).Single(), T)
    End Function

    ''' <summary>
    ''' Returns each item's Value as text, in list order; an empty list gives an empty array.
    ''' </summary>
    Private Shared Function Texts(ByVal list As UltraListView) As String()
        Return Enumerable.Range(0, list.Items.Count).Select(Function(i) list.Items(i).Value.ToString()).ToArray()
    End Function

    <Fact>
    Public Sub Combo_CheckAllListsEveryItemAndUncheckAllNone()
        Run(Sub(form)
                Dim combo = Find(Of UltraCombo)(form, "ultraCombo")
                Dim list = Find(Of UltraListView)(form, "lstSelectedComboItems")
                ' After Check All the selected list has one entry per combo row, in row order,
                ' holding the Exclamation cell's value, and the combo's Value is a list of the
                ' same length; the test also requires more than one row.
                Find(Of UltraButton)(form, "btnCheckAllCombo").PerformClick()
                Assert.Equal(combo.Rows.Count, list.Items.Count)
                Assert.True(list.Items.Count > 1)
                Assert.Equal(combo.Rows(0).Cells("Exclamation").Value, list.Items(0).Value)
                Assert.Equal(list.Items.Count, DirectCast(combo.Value, IList).Count)
                Find(Of UltraButton)(form, "btnUncheckAllCombo").PerformClick()
                Assert.Equal(0, list.Items.Count)
            End Sub)
    End Sub

    <Fact>
    Public Sub Combo_ANewListSeparatorJoinsTheCheckedItemsAtOnce()
        Run(Sub(form)
                Dim combo = Find(Of UltraCombo)(form, "ultraCombo")
                Find(Of UltraButton)(form, "btnCheckAllCombo").PerformClick()
                ' The separator applies to items already checked: with every row checked and ";"
                ' set, the combo text is the rows' Exclamation texts joined by ";", as in "a;b;c"
                ' for three rows.
                Find(Of UltraTextEditor)(form, "txtComboListSeparator").Value = ";"
                Dim texts = combo.Rows.Cast(Of UltraGridRow)().Select(Function(r) r.Cells("Exclamation").Text).ToArray()
                Assert.Equal(String.Join(";", texts), combo.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub Combo_SettingsFollowTheOptionEditorsAndReset()
        Run(Sub(form)
                Dim combo = Find(Of UltraCombo)(form, "ultraCombo")
                Find(Of UltraComboEditor)(form, "cmbComboItemCheckArea").Value = ItemCheckArea.CheckBox
                Find(Of UltraTextEditor)(form, "txtComboListSeparator").Value = ";"
                Assert.Equal(ItemCheckArea.CheckBox, combo.CheckedListSettings.ItemCheckArea)
                Assert.Equal(";", combo.CheckedListSettings.ListSeparator)
                Find(Of UltraButton)(form, "btnCheckAllCombo").PerformClick()
                ' Reset is clicked after Check All, so it must also clear the checked rows,
                ' leaving the selected list empty and the CheckStateMember at "Selected".
                Find(Of UltraButton)(form, "btnResetCombo").PerformClick()
                ' Reset reports each setting it changed, so the option editors show the defaults again.
                Assert.Equal(ItemCheckArea.Default, Find(Of UltraComboEditor)(form, "cmbComboItemCheckArea").Value)
                Assert.Equal(", ", Find(Of UltraTextEditor)(form, "txtComboListSeparator").Value)
                Assert.Equal("Selected", combo.CheckedListSettings.CheckStateMember)
                Assert.Equal(0, Find(Of UltraListView)(form, "lstSelectedComboItems").Items.Count)
            End Sub)
    End Sub

    <Fact>
    Public Sub Editor_CheckedAndIndeterminateItemsAreListedApart()
        Run(Sub(form)
                Dim editor = Find(Of UltraComboEditor)(form, "ultraComboEditor")
                Find(Of UltraButton)(form, "btnCheckAllComboEditor").PerformClick()
                Dim selected = Find(Of UltraListView)(form, "lstComboEditorSelectedItems")
                Assert.Equal(editor.Items.Select(Function(i) i.DisplayText).ToArray(), Texts(selected))
                ' Marking item 0 indeterminate moves it from the selected list to the
                ' indeterminate list, leaving one fewer selected item than the editor has.
                editor.Items.ValueList.SetCheckState(0, CheckState.Indeterminate)
                Assert.Equal(New String() {editor.Items(0).DisplayText}, Texts(Find(Of UltraListView)(form, "lstComboEditorIndeterminateItems")))
                Assert.Equal(editor.Items.Count - 1, selected.Items.Count)
                Find(Of UltraButton)(form, "btnUncheckAllComboEditor").PerformClick()
                Assert.Equal(0, selected.Items.Count)
            End Sub)
    End Sub

    <Fact>
    Public Sub Editor_SettingsFollowTheOptionEditorsAndReset()
        Run(Sub(form)
                Dim editor = Find(Of UltraComboEditor)(form, "ultraComboEditor")
                Find(Of UltraComboEditor)(form, "cmbComboEditorCheckBoxStyle").Value = CheckStyle.TriStateCheck
                Find(Of UltraComboEditor)(form, "cmbComboEditorCheckBoxAlignment").Value = ContentAlignment.MiddleRight
                Find(Of UltraComboEditor)(form, "cmbComboEditorEditorValueSource").Value = EditorWithComboValueSource.SelectedItem
                Assert.Equal(CheckStyle.TriStateCheck, editor.CheckedListSettings.CheckBoxStyle)
                Assert.Equal(ContentAlignment.MiddleRight, editor.CheckedListSettings.CheckBoxAlignment)
                Assert.Equal(EditorWithComboValueSource.SelectedItem, editor.CheckedListSettings.EditorValueSource)
                ' Reset puts the three option editors back to None, MiddleLeft and Default.
                Find(Of UltraButton)(form, "btnResetComboEditor").PerformClick()
                Assert.Equal(CheckStyle.None, Find(Of UltraComboEditor)(form, "cmbComboEditorCheckBoxStyle").Value)
                Assert.Equal(ContentAlignment.MiddleLeft, Find(Of UltraComboEditor)(form, "cmbComboEditorCheckBoxAlignment").Value)
                Assert.Equal(EditorWithComboValueSource.Default, Find(Of UltraComboEditor)(form, "cmbComboEditorEditorValueSource").Value)
            End Sub)
    End Sub

    <Fact>
    Public Sub Combo_ShowsItsCheckedItemsJoinedByTheListSeparator()
        Run(Sub(form)
                Dim combo = Find(Of UltraCombo)(form, "ultraCombo")
                Find(Of UltraTextEditor)(form, "txtComboListSeparator").Value = "; "
                ' Checking rows 0 and 2 through the ICheckedItemList interface gives "Golly;
                ' Darn", the two row texts joined by the "; " separator set above.
                Dim clist As ICheckedItemList = combo
                clist.SetCheckState(0, CheckState.Checked)
                clist.SetCheckState(2, CheckState.Checked)
                Assert.Equal("Golly; Darn", combo.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub Editor_F4DropsACheckListWhoseClicksCheckThenMakeIndeterminate()
        Run(Sub(form)
                Dim editor = Find(Of UltraComboEditor)(form, "ultraComboEditor")
                Find(Of UltraComboEditor)(form, "cmbComboEditorCheckBoxStyle").Value = CheckStyle.TriStateCheck
                Dim flags = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic
                ' F4 is sent through the protected OnKeyDown, and the drop-down is then read from
                ' the editor's private checkList field as a ContextMenuStrip.
                GetType(Control).GetMethod("OnKeyDown", flags).Invoke(editor, New Object() {New KeyEventArgs(Keys.F4)})
                Dim list = DirectCast(GetType(UltraComboEditor).GetField("checkList", flags).GetValue(editor), ContextMenuStrip)
                ' With tri-state boxes, item 1 is clicked twice and item 3 once; item 1 ends
                ' indeterminate, so the editor's text holds item 3 alone and the indeterminate
                ' list holds item 1.
                list.Items(1).PerformClick()
                list.Items(3).PerformClick()
                list.Items(1).PerformClick()
                Assert.Equal(CheckState.Indeterminate, DirectCast(list.Items(1), ToolStripMenuItem).CheckState)
                Assert.Equal(editor.Items(3).DisplayText, editor.Text)
                Assert.Equal(New String() {editor.Items(1).DisplayText}, Texts(Find(Of UltraListView)(form, "lstComboEditorIndeterminateItems")))
                list.Close()
            End Sub)
    End Sub

End Class
