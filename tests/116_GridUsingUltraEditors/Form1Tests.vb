' Tests the ordering grid form: how load fills each item's ordered amount and the per-category
' budgets, and how clicking, typing or changing a category updates them. Auto-ordered rows order
' par minus count. Each budget left is its total minus price times ordered for the rows in its
' category, and it is refreshed once a row is committed. Find and ClickCell are Friend so the
' other test classes here reuse them.
Imports System.Reflection
Imports GridUsingUltraEditors
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinEditors.UltraWinCalc
Imports Infragistics.Win.UltraWinGrid
Imports Xunit

Public Class Form1Tests

    Friend Shared Function Find(Of T As Control)(form As Form, name As String) As T
        ' Takes the first match of the recursive search. A missing name throws
        ' IndexOutOfRangeException, and duplicate names silently pick the first.
        Return DirectCast(form.Controls.Find(name, True)(0), T)
    End Function

    ' Raises CellChange as the grid does while the user edits a cell.
    Private Shared Sub RaiseCellChange(grid As UltraGrid, cell As UltraGridCell)
        ' The grid keeps its CellChange handlers in a non-public field of that name. Invoking that
        ' delegate runs the form's handlers with the grid as sender, without any real edit. With
        ' no handler attached the field is Nothing and the call throws.
        Dim handler = DirectCast(GetType(UltraGrid).GetField("CellChange", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(grid), [Delegate])
        handler.DynamicInvoke(grid, New CellEventArgs(cell))
    End Sub

    <Fact>
    Public Sub Load_FillsAutoOrderedAmounts_AndTheBudgetsLeft()
        Dim form As New Form1()
        Try
            form.Show()
            Application.DoEvents()
            Dim grid = Find(Of UltraGrid)(form, "ultraGrid1")
            ' Later tests address rows by position: 0 Buffalo Wings, 1 Stuffed Chicken, 2 Steaks,
            ' 3 Ribs, 4 Lettuce, 21 Napkins.
            Assert.Equal(22, grid.Rows.Count)
            ' Buffalo Wings: par 5, count 3, auto order: 2 ordered. Stuffed Chicken isn't auto ordered.
            Assert.Equal(2D, CDec(grid.Rows(0).Cells(6).Value))
            Assert.Equal(0D, CDec(grid.Rows(1).Cells(6).Value))
            ' Meat: 200 - (4*2 + 18*4 + 12*6) = 48.
            Assert.Equal(48D, CDec(Find(Of UltraCurrencyEditor)(form, "meatAvailableBudget").Value))
            ' A positive remainder is drawn black and a negative one red. For dairy, both the
            ' Appearance and the control's own ForeColor are set.
            Assert.Equal(Color.Black, Find(Of UltraCurrencyEditor)(form, "meatAvailableBudget").Appearance.ForeColor)
            ' Dairy: 60 - (4*5 + 3*15 + 2*2 + 6*1) = -15, shown red.
            Assert.Equal(-15D, CDec(Find(Of UltraCurrencyEditor)(form, "dairyAvailableBudget").Value))
            Assert.Equal(Color.Red, Find(Of UltraCurrencyEditor)(form, "dairyAvailableBudget").Appearance.ForeColor)
            Assert.Equal(Color.Red, Find(Of UltraCurrencyEditor)(form, "dairyAvailableBudget").ForeColor)
            ' Column 2 holds a category code but shows its name. Column 1, captioned Price, shows
            ' the price in the current culture's currency format.
            Assert.Equal("Meat", grid.Rows(0).Cells(2).Text)
            Assert.Equal(4D.ToString("c"), grid.Rows(0).Cells(1).Text)
            Assert.Equal("Price", grid.DisplayLayout.Bands(0).Columns(1).Header.Caption)
        Finally
            form.Close()
        End Try
    End Sub

    ' A left press on the cell, as the mouse gives it.
    Friend Shared Sub ClickCell(grid As UltraGrid, cell As UltraGridCell)
        Dim r = cell.GetUIElement(Nothing, Nothing).Rect
        ' Presses the centre of the cell's UI element rectangle: a rect at (100, 40) sized 80 x 20
        ' gets the press at (140, 50).
        GetType(Control).GetMethod("OnMouseDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(grid, New Object() {New MouseEventArgs(MouseButtons.Left, 1, r.X + r.Width \ 2, r.Y + r.Height \ 2, 0)})
    End Sub

    <Fact>
    Public Sub ClickingAutoOrder_ChecksIt_AndOrdersUpToPar()
        Dim form As New Form1()
        Try
            form.Show()
            Application.DoEvents()
            Dim grid = Find(Of UltraGrid)(form, "ultraGrid1")
            Dim chicken = grid.Rows(1)
            ' Column 5 is the auto-order check box. One press toggles it and sets the ordered
            ' amount at once, but the budgets wait for the row update.
            ClickCell(grid, chicken.Cells(5))
            Assert.True(CBool(chicken.Cells(5).Value))
            Assert.Equal(6D, CDec(chicken.Cells(6).Value))
            ' Committing the row updates the budgets: meat 48 - 12*6 = -24.
            chicken.Update()
            Assert.Equal(-24D, CDec(Find(Of UltraCurrencyEditor)(form, "meatAvailableBudget").Value))
            Assert.Equal(Color.Red, Find(Of UltraCurrencyEditor)(form, "meatAvailableBudget").Appearance.ForeColor)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub TypingACount_OrdersUpToPar_AndLeavingTheRowUpdatesTheBudget()
        Dim form As New Form1()
        Try
            form.Show()
            Application.DoEvents()
            Dim grid = Find(Of UltraGrid)(form, "ultraGrid1")
            Dim ribs = grid.Rows(3)
            ClickCell(grid, ribs.Cells(4))
            ' The count cell's edit control is the grid's only TextBox child, and leaving edit
            ' mode commits the typed 3.
            grid.Controls.OfType(Of TextBox)().Single().Text = "3"
            grid.PerformAction(UltraGridAction.ExitEditMode)
            ' Ribs: par 18, count 3: 15 ordered; meat 48 - 12 * (15 - 6) = -60 once another row is active.
            Assert.Equal(15D, CDec(ribs.Cells(6).Value))
            ClickCell(grid, grid.Rows(0).Cells(0))
            Assert.Equal(-60D, CDec(Find(Of UltraCurrencyEditor)(form, "meatAvailableBudget").Value))
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub UncheckingAutoOrder_KeepsTheOrderedAmount()
        Dim form As New Form1()
        Try
            form.Show()
            Application.DoEvents()
            Dim grid = Find(Of UltraGrid)(form, "ultraGrid1")
            Dim wings = grid.Rows(0)
            ' Setting the column editor's value and raising CellChange stands in for the user's
            ' uncheck. The ordered amount stays at the 2 that load set.
            wings.Cells(5).Column.Editor.Value = False
            RaiseCellChange(grid, wings.Cells(5))
            Assert.Equal(2D, CDec(wings.Cells(6).Value))
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ChangingTheCategory_MovesTheOrderToTheOtherBudget()
        Dim form As New Form1()
        Try
            form.Show()
            Application.DoEvents()
            Dim grid = Find(Of UltraGrid)(form, "ultraGrid1")
            Dim steaks = grid.Rows(2)
            ' Steaks (18 x 4 = 72) from Meat to Misc food.
            steaks.Cells(2).Column.Editor.Value = 3
            RaiseCellChange(grid, steaks.Cells(2))
            Assert.Equal(3, CInt(steaks.Cells(2).Value))
            Assert.Equal("Misc Food", steaks.Cells(2).Text)
            Assert.Equal(120D, CDec(Find(Of UltraCurrencyEditor)(form, "meatAvailableBudget").Value))
            Assert.Equal(-112D, CDec(Find(Of UltraCurrencyEditor)(form, "miscFoodAvailableBudget").Value))
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ACategoryCodeOutsideTheList_IsLeftOutOfEveryBudget()
        Dim form As New Form1()
        Try
            form.Show()
            Application.DoEvents()
            Dim grid = Find(Of UltraGrid)(form, "ultraGrid1")
            Dim napkins = grid.Rows(21)
            ' Napkins: 0.1 x 388 = 38.80 of the non food budget.
            napkins.Cells(2).Column.Editor.Value = 9
            RaiseCellChange(grid, napkins.Cells(2))
            Assert.Equal(30.5D, CDec(Find(Of UltraCurrencyEditor)(form, "nonFoodAvailableBudget").Value))
            Assert.Equal(48D, CDec(Find(Of UltraCurrencyEditor)(form, "meatAvailableBudget").Value))
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub DisplayStyleCombo_SetsTheStyleOfTheEditorsOnTheFormAndInTheGroup()
        Dim form As New Form1()
        Try
            form.Show()
            Application.DoEvents()
            Dim combo = Find(Of ComboBox)(form, "cboDisplayStyle")
            ' The drop-down starts at style 3, the third listed entry. Index 3 selects the fourth
            ' entry, style 5.
            Assert.Equal(CType(3, EmbeddableElementDisplayStyle), Find(Of UltraCalculatorDropDown)(form, "ultraCalculatorDropDown1").DisplayStyle)
            combo.SelectedIndex = 3
            Dim style = CType(5, EmbeddableElementDisplayStyle)
            Assert.Equal(style, Find(Of UltraCalculatorDropDown)(form, "ultraCalculatorDropDown1").DisplayStyle)
            ' The new style also reaches the budget editors outside the grid, both totals and
            ' remainders.
            Assert.Equal(style, Find(Of UltraCurrencyEditor)(form, "meatTotalBudget").DisplayStyle)
            Assert.Equal(style, Find(Of UltraCurrencyEditor)(form, "nonFoodAvailableBudget").DisplayStyle)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub SupportThemes_TurnsOsThemesOnAndOffForTheTopLevelControls()
        Dim form As New Form1()
        Try
            form.Show()
            Application.DoEvents()
            Dim check = Find(Of CheckBox)(form, "chkSupportThemes")
            Dim grid = Find(Of UltraGrid)(form, "ultraGrid1")
            ' The grid starts with OS themes off and follows the check box both ways.
            Assert.Equal(DefaultableBoolean.False, grid.UseOsThemes)
            check.Checked = True
            Assert.Equal(DefaultableBoolean.True, grid.UseOsThemes)
            check.Checked = False
            Assert.Equal(DefaultableBoolean.False, grid.UseOsThemes)
        Finally
            form.Close()
        End Try
    End Sub

    ' The control as it paints itself.
    Private Shared Function Pixels(control As Control) As Integer()
        Using bitmap As New Bitmap(control.Width, control.Height)
            control.DrawToBitmap(bitmap, New Rectangle(Point.Empty, control.Size))
            ' Flattens the bitmap row by row: index i maps to x = i Mod width and y = i \ width,
            ' so i = 250 on a 100-wide control is (50, 2).
            Return Enumerable.Range(0, bitmap.Width * bitmap.Height).Select(Function(i) bitmap.GetPixel(i Mod bitmap.Width, i \ bitmap.Width).ToArgb()).ToArray()
        End Using
    End Function

    <Fact>
    Public Sub DisplayStyleAndSupportThemes_ChangeHowTheEditorsAndTheGridAreDrawn()
        Dim form As New Form1()
        Try
            form.Show()
            Application.DoEvents()
            Dim combo = Find(Of ComboBox)(form, "cboDisplayStyle")
            ' The styles 1, 2, 3 and 5 the form lists, by name.
            Assert.Equal({"Standard", "Office2000", "OfficeXP", "VisualStudio2005"}, combo.Items.Cast(Of Object)().Select(Function(item) item.ToString()))
            Dim calculator = Find(Of UltraCalculatorDropDown)(form, "ultraCalculatorDropDown1")
            Dim before = Pixels(calculator)
            combo.SelectedIndex = 3
            ' Comparing whole pixel arrays shows only that the drawing changed, not how.
            Assert.NotEqual(before, Pixels(calculator))
            Dim grid = Find(Of UltraGrid)(form, "ultraGrid1")
            before = Pixels(grid)
            Find(Of CheckBox)(form, "chkSupportThemes").Checked = True
            Assert.NotEqual(before, Pixels(grid))
        Finally
            form.Close()
        End Try
    End Sub

End Class
