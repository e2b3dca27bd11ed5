' Tests that the tree sample's embeddable-editors panel can give nodes a color picker. The test
' selects that feature in the main form's list, hooks Application.Idle, and clicks button1, which
' opens a frmControlPanel. On the first idle tick with that panel open, the handler unhooks
' itself, sets the editor options and closes the panel through cmdClose. The test then edits the
' first node and expects a dropped-down colour combo whose pick becomes the node's text.
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinTree
Imports UltraTree_MiscFeatures_VB
Imports Xunit

Public Class ColorPickerTests

    Private Shared Function Find(Of T As Control)(form As Form, name As String) As T
        Return DirectCast(form.Controls.Find(name, True).Single(), T)
    End Function

    <Fact>
    Public Sub EmbeddableEditorsPanel_ColorPicker_DropsDownTheColours_AndThePickedOneIsTheNodes()
        Dim main As New frmMain()
        Try
            main.Show()
            Dim tree = Find(Of UltraTree)(main, "ultraTree1")
            Dim node = tree.Nodes(0)
            Find(Of ListBox)(main, "listBox1").SelectedIndex = CInt(NewFeatureType.EmbeddableEditors)
            ' Nothing is declared first so the lambda can name itself when it unhooks.
            Dim onIdle As EventHandler = Nothing
            onIdle = Sub(sender, e)
                         Dim panel = Application.OpenForms.OfType(Of frmControlPanel)().FirstOrDefault()
                         ' Idle can fire before the panel opens, so ticks without it are skipped.
                         If panel Is Nothing Then Return
                         ' Unhooking first makes the setup run only once.
                         RemoveHandler Application.Idle, onIdle
                         Try
                             Find(Of CheckBox)(panel, "chkUseEditor").CheckState = CheckState.Checked
                             Find(Of ComboBox)(panel, "cboShowEditorButtons").SelectedItem = ShowEditorButtons.Always
                             Dim editors = Find(Of ComboBox)(panel, "cboEditorControl")
                             editors.SelectedItem = editors.Items.OfType(Of UltraColorPicker)().Single()
                         Finally
                             ' Closing in Finally returns control to the test even if a setting
                             ' throws.
                             Find(Of Button)(panel, "cmdClose").PerformClick()
                         End Try
                     End Sub
            AddHandler Application.Idle, onIdle
            ' The steps below assume the panel has been set up and closed by the time this click
            ' returns.
            Find(Of Button)(main, "button1").PerformClick()

            tree.ActiveNode = node
            node.BeginEdit()
            ' While the node is being edited, the tree must host exactly one ComboBox.
            Dim colours = tree.Controls.OfType(Of ComboBox)().Single()
            Assert.True(colours.DroppedDown)
            colours.SelectedItem = "Red"
            ' False keeps the edit, so the picked colour becomes the text.
            node.EndEdit(False)
            Assert.Equal("Red", node.Text)
        Finally
            main.Close()
        End Try
    End Sub

End Class
