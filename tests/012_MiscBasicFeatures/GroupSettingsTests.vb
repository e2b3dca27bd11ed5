' Checks that editing a group's own Settings through the Groups & Items property grid changes that
' group alone. Choosing Calendar in coGroups points the grid at it. The test then climbs from the
' selected row to the grid's root, finds the Settings row and its AllowEdit child, and sets the
' value through the row's property descriptor.
Imports Basic_Features_VB
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinExplorerBar
Imports Xunit

''' <summary>
''' On the Groups &amp; Items tab the chosen group's Settings row opens in the property grid, and a
''' setting under it (AllowEdit) is set on that group alone.
''' </summary>
Public Class GroupSettingsTests

    ''' <summary>
    ''' A depth-first, pre-order search: it tests each child before that child's own rows and
    ''' returns the first match, or Nothing if no row has the label.
    ''' </summary>
    Private Shared Function Descendant(item As GridItem, label As String) As GridItem
        For Each child As GridItem In item.GridItems
            If child.Label = label Then Return child
            Dim found = Descendant(child, label)
            If found IsNot Nothing Then Return found
        Next
        Return Nothing
    End Function

    <Fact>
    Public Sub GroupsOwnSettings_OpenInThePropertyGrid_AndTakeAValue()
        Using form As New Form1()
            form.Show()
            Application.DoEvents()
            Dim bar = DirectCast(form.Controls.Find("ultraExplorerBar1", True).Single(), UltraExplorerBar)
            DirectCast(form.Controls.Find("coGroups", True).Single(), ComboBox).SelectedIndex = 1
            Dim grid = DirectCast(form.Controls.Find("pgGroup", True).Single(), PropertyGrid)
            Dim root = grid.SelectedGridItem
            While root.Parent IsNot Nothing
                root = root.Parent
            End While

            Dim settings = Descendant(root, "Settings")
            Assert.True(settings.Expandable)
            settings.Expanded = True
            Dim allowEdit = Descendant(settings, "AllowEdit")
            Assert.False(allowEdit.PropertyDescriptor.IsReadOnly)
            ' The value goes to settings.Value, Calendar's Settings object, so Mail keeps Default.
            allowEdit.PropertyDescriptor.SetValue(settings.Value, DefaultableBoolean.True)
            Assert.Equal(DefaultableBoolean.True, bar.Groups(1).Settings.AllowEdit)
            Assert.Equal(DefaultableBoolean.Default, bar.Groups(0).Settings.AllowEdit)
            form.Close()
        End Using
    End Sub

End Class
