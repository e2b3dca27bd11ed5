' Tests frmMain, which lists names in a combo editor and shows that combo in a property grid with
' its drop-down button display style selected. Each test closes the form in Finally. The arrow
' test sets the style through the selected grid item's property descriptor, as the grid would, and
' measures real screen pixels, so the form must be visible and on top.
Imports Infragistics.Win.UltraWinEditors
Imports UltraCombo_DropDownButtonDisplayStyle
Imports Xunit

Public Class FrmMainTests

    <Fact>
    Public Sub Load_BindsNamesAndSelectsDropDownButtonDisplayStyleInGrid()
        Dim form As New frmMain()
        Try
            form.Show()
            Application.DoEvents()

            Dim combo = DirectCast(form.Controls.Find("cboEditor", True).Single(), UltraComboEditor)
            Assert.Equal(6, combo.Items.Count)
            Assert.Equal("Sam Wilkingson", combo.Items(0).DisplayText)

            Dim grid = DirectCast(form.Controls.Find("propertyGrid", True).Single(), PropertyGrid)
            Assert.Same(combo, grid.SelectedObject)
            Assert.Equal("DropDownButtonDisplayStyle", grid.SelectedGridItem.Label)
        Finally
            form.Close()
        End Try
    End Sub

    ''' <summary>The dark pixels on the screen at the combo's right end, where its drop-down arrow is.</summary>
    Private Shared Function DarkPixelsAtTheArrow(combo As UltraComboEditor) As Integer
        Application.DoEvents()
        ' The strip is 16 pixels wide, ending 2 pixels inside the right edge and inset 2 pixels
        ' top and bottom. It is converted to screen coordinates for CopyFromScreen.
        Dim area = combo.RectangleToScreen(New Rectangle(combo.ClientSize.Width - 18, 2, 16, combo.ClientSize.Height - 4))
        Using shot As New Bitmap(area.Width, area.Height)
            Using g = Graphics.FromImage(shot)
                g.CopyFromScreen(area.Location, Point.Empty, area.Size)
            End Using
            Dim dark = 0
            For x = 0 To shot.Width - 1
                For y = 0 To shot.Height - 1
                    ' A pixel counts as dark when its brightness is under 0.25. The test treats
                    ' more than 5 dark pixels as an arrow shown and 0 as none.
                    If shot.GetPixel(x, y).GetBrightness() < 0.25F Then dark += 1
                Next
            Next
            Return dark
        End Using
    End Function

    <Fact>
    Public Sub PickingNeverInThePropertyGrid_HidesTheDropDownButton()
        Dim form As New frmMain()
        Try
            form.Show()
            Application.DoEvents()
            Dim combo = DirectCast(form.Controls.Find("cboEditor", True).Single(), UltraComboEditor)
            Dim grid = DirectCast(form.Controls.Find("propertyGrid", True).Single(), PropertyGrid)
            Assert.True(DarkPixelsAtTheArrow(combo) > 5)
            grid.SelectedGridItem.PropertyDescriptor.SetValue(combo, Infragistics.Win.ButtonDisplayStyle.Never)
            Assert.Equal(0, DarkPixelsAtTheArrow(combo))
            grid.SelectedGridItem.PropertyDescriptor.SetValue(combo, Infragistics.Win.ButtonDisplayStyle.Always)
            Assert.True(DarkPixelsAtTheArrow(combo) > 5)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub FindPropertyGridItem_UnknownLabel_ReturnsNothing()
        Dim form As New frmMain()
        Try
            form.Show()
            Application.DoEvents()
            Dim grid = DirectCast(form.Controls.Find("propertyGrid", True).Single(), PropertyGrid)
            Dim find = GetType(frmMain).GetMethod("FindPropertyGridItem", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            ' The private lookup must return Nothing for a label the grid does not show.
            Assert.Null(find.Invoke(form, New Object() {grid, "NoSuchProperty"}))
        Finally
            form.Close()
        End Try
    End Sub

End Class
