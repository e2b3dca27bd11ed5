' Opens the launcher, answers ErrorDialogWindow once with OK and once with Cancel, then opens
' AppearancePicker and edits BackColor through its property grid. A modal dialog keeps
' PerformClick from returning until the dialog closes, so the answer is given from an
' Application.Idle handler that runs inside the dialog's message loop. The handler must be removed
' on every path, or it would keep answering dialogs later on.
Imports Infragistics.Samples
Imports Xunit

''' <summary>The launcher opens ErrorDialogWindow as a dialog and AppearancePicker through its ShowMe.</summary>
Public Class LauncherDialogsTests

    <Fact>
    Public Sub ErrorDialogWindow_ClosesOnOkAndOnCancel_AppearancePicker_ListsAnAppearance()
        Dim launcherForm As Form = Launcher.CreateLauncher()
        ' The launcher's buttons are children of its first control, and they are looked up by
        ' name.
        Dim buttons As Control.ControlCollection = launcherForm.Controls(0).Controls
        ' The handler is declared outside the loop so that Finally can still remove the last one
        ' if an assertion fails.
        Dim press As EventHandler = Nothing
        Try
            launcherForm.Show()
            For Each answer As String In {"btnOk", "btnCancel"}
                Dim dialog As Form = Nothing
                ' Idle can fire before the dialog exists or becomes visible, so the handler
                ' returns until then. It then removes itself so that it answers only once.
                press = Sub(s, e)
                            dialog = Application.OpenForms.OfType(Of ErrorDialogWindow)().FirstOrDefault()
                            If dialog Is Nothing OrElse Not dialog.Visible Then Return
                            RemoveHandler Application.Idle, press
                            Field(Of Button)(dialog, answer).PerformClick()
                        End Sub
                AddHandler Application.Idle, press
                CType(buttons("ErrorDialogWindow"), Button).PerformClick()
                Application.DoEvents()
                ' This removal covers the case where the handler never found a visible dialog.
                RemoveHandler Application.Idle, press
                ' The answered dialog is closed: none is left open.
                Assert.Empty(Application.OpenForms.OfType(Of ErrorDialogWindow)())
                ' The lambda captured the dialog instance, so its DialogResult can still be read
                ' after it has closed.
                Assert.Equal(If(answer = "btnOk", DialogResult.OK, DialogResult.Cancel), dialog.DialogResult)
            Next

            CType(buttons("AppearancePicker"), Button).PerformClick()
            ' Single fails unless exactly one AppearancePicker is owned by the launcher.
            Dim picker As AppearancePicker = launcherForm.OwnedForms.OfType(Of AppearancePicker)().Single()
            Dim appearance As Infragistics.Win.Appearance = Assert.IsType(Of Infragistics.Win.Appearance)(picker.PropertyGrid.SelectedObject)
            ' The selected item can be anywhere in the tree, so the walk climbs parent links up to
            ' the root.
            Dim root As GridItem = picker.PropertyGrid.SelectedGridItem
            While root.Parent IsNot Nothing
                root = root.Parent
            End While
            ' The search covers two levels below the root, categories and then their properties,
            ' and fails unless exactly one item is labelled BackColor.
            Dim backColor As GridItem = root.GridItems.Cast(Of GridItem)().SelectMany(Function(c) c.GridItems.Cast(Of GridItem)()).Single(Function(i) i.Label = "BackColor")
            ' Setting the value through the item's descriptor follows the path the grid itself
            ' uses.
            backColor.PropertyDescriptor.SetValue(appearance, Color.Gold)
            Assert.Equal(Color.Gold, appearance.BackColor)
            picker.CmdOK.PerformClick()
            Assert.False(picker.Visible)
        Finally
            RemoveHandler Application.Idle, press
            ' Anything the launcher still owns is closed before the launcher itself.
            For Each owned As Form In launcherForm.OwnedForms
                owned.Close()
            Next
            launcherForm.Close()
        End Try
    End Sub

End Class
