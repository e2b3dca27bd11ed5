' Tests open the group box sample forms and check their layouts. Each of the main form's three
' buttons opens its own form. The adding-children form fills an expandable group box at run time.
' The find dialog resizes itself and moves controls when its two expandable groups collapse and
' expand. OpensItsForm holds the steps that the button tests share.
Imports Infragistics.Win.Misc
Imports UltraGroupBox_VB
Imports Xunit

Public Class GroupBoxFormsTests

    Private Shared Function Opened(Of T As Form)() As T
        ' Returns the last open form of type T, or Nothing when none is open.
        Return Application.OpenForms.OfType(Of T)().LastOrDefault()
    End Function

    ''' <summary>
    ''' The button is picked by a function, so each caller can name its button before the MainForm
    ''' exists.
    ''' </summary>
    Private Shared Sub OpensItsForm(Of T As Form)(ByVal button As Func(Of MainForm, UltraButton))
        Dim main As New MainForm()
        Dim shown As T = Nothing
        Try
            main.Show()
            button(main).PerformClick()
            ' DoEvents lets the opened form finish showing before it is looked up and checked for
            ' visibility.
            Application.DoEvents()
            shown = Opened(Of T)()
            Assert.NotNull(shown)
            Assert.True(shown.Visible)
        Finally
            ' The opened form is closed on its own, and it stays Nothing if the lookup failed.
            If shown IsNot Nothing Then shown.Close()
            main.Close()
        End Try
    End Sub

    <Fact>
    Public Sub MainForm_StackedGroupsButton_OpensTheStackedGroups()
        OpensItsForm(Of StackedGroupsForm)(Function(m) m.btnStackedGroups)
    End Sub

    <Fact>
    Public Sub MainForm_AddingChildrenButton_OpensTheChildrenForm()
        OpensItsForm(Of AddingChildrenForm)(Function(m) m.btnAddingChildren)
    End Sub

    <Fact>
    Public Sub MainForm_FindDialogButton_OpensTheFindDialog()
        OpensItsForm(Of FindDialog)(Function(m) m.btnFindDialog)
    End Sub

    <Fact>
    Public Sub AddingChildren_Load_AddsAButtonAndACentredEditorToThePanel()
        Dim form As New AddingChildrenForm()
        Try
            form.Show()
            Dim panel As UltraExpandableGroupBoxPanel = form.ultraExpandableGroupBox1.Panel
            Assert.StartsWith("The group box below was filled at run time", form.lblDescription.Text)
            Dim button As UltraButton = panel.Controls.OfType(Of UltraButton)().Single()
            Assert.Equal("Click me", button.Text)
            ' The button sits at the fixed point 210, 190 in the panel.
            Assert.Equal(New Point(210, 190), button.Location)
            Dim editor = panel.Controls.OfType(Of Infragistics.Win.UltraWinEditors.UltraTextEditor)().Single()
            Assert.Equal("Enter some text", editor.Text)
            Assert.Equal(200, editor.Width)
            ' The editor is centred horizontally: in a panel 500 wide it sits at 500 / 2 - 100 =
            ' 150, half of its 200 width left of the middle, and 80 from the top.
            Assert.Equal(New Point(CInt(panel.Width / 2 - 100), 80), editor.Location)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub AddingChildren_CollapseThenExpand_ShowsTheClickMeButtonAgain()
        Dim form As New AddingChildrenForm()
        Try
            form.Show()
            Dim box As UltraExpandableGroupBox = form.ultraExpandableGroupBox1
            Dim size As Size = box.Size
            ' Collapsing and then expanding must give back the same size and leave the button
            ' inside the panel's client area.
            box.Expanded = False
            box.Expanded = True
            Assert.Equal(size, box.Size)
            Dim button As UltraButton = box.Panel.Controls.OfType(Of UltraButton)().Single()
            Assert.True(box.Panel.ClientRectangle.Contains(button.Bounds))
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub FindDialog_Load_LeavesBothGroupsExpanded_AtTheirFullHeight()
        Dim dialog As New FindDialog()
        Try
            ' Height is read before Show, so the dialog's load must leave it unchanged.
            Dim height As Integer = dialog.Height
            dialog.Show()
            Assert.True(dialog.grpFindOptions.Expanded)
            Assert.True(dialog.grpResultOptions.Expanded)
            ' 168 is the expanded height of each group, and the collapse tests below measure their
            ' shrinkage from it.
            Assert.Equal(168, dialog.grpFindOptions.Height)
            Assert.Equal(height, dialog.Height)
        Finally
            dialog.Close()
        End Try
    End Sub

    <Fact>
    Public Sub FindDialog_CollapsingFindOptions_ShrinksTheDialog_AndMovesWhatIsBelowUp()
        Dim dialog As New FindDialog()
        Try
            dialog.Show()
            Dim height As Integer = dialog.Height
            Dim resultTop As Integer = dialog.grpResultOptions.Top
            Dim findTop As Integer = dialog.grpFindOptions.Top
            Dim labelTop As Integer = dialog.lblFindWhat.Top

            dialog.grpFindOptions.Expanded = False
            ' diff is the height the group lost. For example, a collapse to 20 gives diff = 148,
            ' so the dialog shrinks by 148 and the group below moves up by 148.
            Dim diff As Integer = 168 - dialog.grpFindOptions.Height
            Assert.True(diff > 0)
            Assert.Equal(height - diff, dialog.Height)
            Assert.Equal(resultTop - diff, dialog.grpResultOptions.Top)
            ' The collapsed group, and the label above it, stay where they were.
            Assert.Equal(findTop, dialog.grpFindOptions.Top)
            Assert.Equal(labelTop, dialog.lblFindWhat.Top)

            ' Expanding again must undo both the resize and the move.
            dialog.grpFindOptions.Expanded = True
            Assert.Equal(height, dialog.Height)
            Assert.Equal(resultTop, dialog.grpResultOptions.Top)
        Finally
            dialog.Close()
        End Try
    End Sub

    <Fact>
    Public Sub FindDialog_CollapsingResultOptions_MovesOnlyTheButtonBelowIt()
        Dim dialog As New FindDialog()
        Try
            dialog.Show()
            Dim buttonTop As Integer = dialog.btnFindAll.Top
            Dim findTop As Integer = dialog.grpFindOptions.Top
            Dim resultTop As Integer = dialog.grpResultOptions.Top

            ' Collapsing the lower group moves only the button below it, while both groups keep
            ' their tops.
            dialog.grpResultOptions.Expanded = False
            Dim diff As Integer = 168 - dialog.grpResultOptions.Height
            Assert.Equal(buttonTop - diff, dialog.btnFindAll.Top)
            Assert.Equal(resultTop, dialog.grpResultOptions.Top)
            Assert.Equal(findTop, dialog.grpFindOptions.Top)
        Finally
            dialog.Close()
        End Try
    End Sub

    <Fact>
    Public Sub FindDialog_UseCheckBox_EnablesTheUseList()
        Dim dialog As New FindDialog()
        Try
            dialog.Show()
            Assert.True(dialog.cmboUse.Enabled)
            ' The Use list is enabled exactly while the check box is checked.
            dialog.chkUse.Checked = False
            Assert.False(dialog.cmboUse.Enabled)
            dialog.chkUse.Checked = True
            Assert.True(dialog.cmboUse.Enabled)
        Finally
            dialog.Close()
        End Try
    End Sub
End Class
