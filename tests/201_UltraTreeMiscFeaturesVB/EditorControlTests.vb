' Tests that picking a date editor on the tree sample's embeddable-editors panel gives nodes its
' drop-down button and edits them in it. xUnit makes a new instance per test, so the constructor
' shows a fresh frmMain and Dispose closes it. The panel is handled as in ColorPickerTests: an
' Application.Idle handler that runs once, sets the options and clicks cmdClose. The test compares
' the first node-text element's width before and after.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinTree
Imports UltraTree_MiscFeatures_VB
Imports Xunit

Public Class EditorControlTests
    Implements IDisposable

    Private ReadOnly main As New frmMain()

    Public Sub New()
        main.Show()
        ' Lets the shown form finish its first layout before any width is measured.
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        main.Close()
    End Sub

    Private Shared Function Find(Of T As Control)(form As Form, name As String) As T
        Return DirectCast(form.Controls.Find(name, True).Single(), T)
    End Function

    <Fact>
    Public Sub EmbeddableEditorsPanel_DateEditorControl_GivesTheNodesItsButtonAndEditsInIt()
        Dim tree = Find(Of UltraTree)(main, "ultraTree1")
        Dim node = tree.Nodes(0)
        Dim labelWidth = Function()
                             tree.Refresh()
                             ' Refreshing first makes the UI elements reflect the current
                             ' settings. The first NodeTextUIElement found is measured.
                             Return tree.UIElement.GetDescendant(GetType(NodeTextUIElement)).Rect.Width
                         End Function
        Dim before = labelWidth()

        Find(Of ListBox)(main, "listBox1").SelectedIndex = CInt(NewFeatureType.EmbeddableEditors)
        Dim onIdle As EventHandler = Nothing
        onIdle = Sub(sender, e)
                     Dim panel = Application.OpenForms.OfType(Of frmControlPanel)().FirstOrDefault()
                     ' Ticks before the panel exists are skipped.
                     If panel Is Nothing Then Return
                     RemoveHandler Application.Idle, onIdle
                     Try
                         Find(Of CheckBox)(panel, "chkUseEditor").CheckState = CheckState.Checked
                         Find(Of ComboBox)(panel, "cboShowEditorButtons").SelectedItem = ShowEditorButtons.Always
                         Dim editors = Find(Of ComboBox)(panel, "cboEditorControl")
                         editors.SelectedItem = editors.Items.OfType(Of UltraDateTimeEditor)().Single()
                     Finally
                         Find(Of Button)(panel, "cmdClose").PerformClick()
                     End Try
                 End Sub
        AddHandler Application.Idle, onIdle
        ' Opens the panel that the idle handler configures and closes.
        Find(Of Button)(main, "button1").PerformClick()

        ' The drop-down button widens the first node's label; editing the label opens the date editor.
        Assert.Equal(before + 16, labelWidth())
        tree.ActiveNode = node
        node.BeginEdit()
        ' While editing, the tree hosts exactly one date editor.
        Assert.Single(tree.Controls.OfType(Of UltraDateTimeEditor)())
        ' True cancels the edit, so the node's text stays as it was.
        node.EndEdit(True)
    End Sub

End Class
