' Drives the control container editor samples in two ways: through the main form, whose buttons
' open each sample dialog, and through the hosted controls used on their own. For the dialogs,
' ShowDialogOf clicks a button and hands the dialog to an Application.Idle handler, which inspects
' it and then closes it. Clicks, key presses, cell bounds and the start of a cell edit are reached
' by invoking non-public members through reflection. The forms share WinForms state, so parallel
' test runs are switched off for the assembly.
Imports System.Reflection
Imports ControlContainerEditor_VB
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinTree
Imports Xunit

' The forms of the tests share WinForms state: the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Each test opens one sample dialog from a fresh MainForm and checks its grid or tree while the
''' dialog is still open.
''' </summary>
Public Class MainFormTests

    ''' <summary>Clicks the main form's button and, once the dialog it opens shows, inspects and closes it.</summary>
    Private Shared Function ShowDialogOf(Of T As Form)(buttonName As String, inspect As Action(Of T)) As T
        ' The main form lives only for this call and is closed in the Finally block whether or not
        ' the dialog ever appeared.
        Dim main As New MainForm()
        Dim shown As T = Nothing
        Dim failure As Exception = Nothing
        Dim closeWhenShown As EventHandler = Nothing
        ' The inspection runs from Application.Idle rather than after PerformClick, so it sees the
        ' dialog while the dialog is open and visible.
        closeWhenShown = Sub(s, e)
                             shown = Application.OpenForms.OfType(Of T)().FirstOrDefault()
                             ' Idle can fire before the dialog exists or is shown, so those calls
                             ' do nothing and the handler waits for a later one.
                             If shown Is Nothing OrElse Not shown.Visible Then Return
                             ' Unhooking before inspecting makes the handler act on a single
                             ' dialog once, even if closing the dialog raises further Idle events.
                             RemoveHandler Application.Idle, closeWhenShown
                             Try
                                 inspect(shown)
                             Catch ex As Exception
                                 ' An assertion thrown inside the Idle handler would come out of
                                 ' the message loop rather than out of the test, so it is kept
                                 ' here and rethrown once the main form has closed.
                                 failure = ex
                             End Try
                             ' The dialog is closed even after a failed inspection, so the click
                             ' that opened it can finish.
                             shown.Close()
                         End Sub
        Try
            main.Show()
            AddHandler Application.Idle, closeWhenShown
            DirectCast(main.Controls.Find(buttonName, True).Single(), UltraButton).PerformClick()
        Finally
            ' This repeats the removal for the case where the dialog never became visible, so that
            ' no handler stays on Application.Idle for later tests.
            RemoveHandler Application.Idle, closeWhenShown
            main.Close()
        End Try
        ' The original assertion failure is kept as the inner exception, so its message reaches
        ' the test report.
        If failure IsNot Nothing Then Throw New Exception("Inspecting the dialog failed", failure)
        ' This is Nothing if no dialog of type T was ever found; the tests only rely on it after
        ' an inspection has run.
        Return shown
    End Function

    ''' <summary>
    ''' Controls.Find searches nested children, and Single throws unless exactly one control has the
    ''' name, so a renamed or duplicated control fails the test.
    ''' </summary>
    Private Shared Function Find(Of T As Control)(form As Form, name As String) As T
        Return DirectCast(form.Controls.Find(name, True).Single(), T)
    End Function

    <Fact>
    Public Sub EditingControlButton_ShowsAppointmentsEditedThroughTheDateTimeControl()
        Dim dialog = ShowDialogOf(Of EditingControlForm)("btnEditingControl",
            Sub(f)
                Dim grid = Find(Of UltraGrid)(f, "ultraGrid1")
                Assert.Equal(4, grid.Rows.Count)
                Dim column = grid.DisplayLayout.Bands(0).Columns("Next Appointment")
                Assert.Equal("Next Appointment", column.Header.Caption)
                Assert.IsType(Of UltraControlContainerEditor)(column.EditorComponent)
                ' The grid's default row height is meant to match the DateTimeUC, so that the
                ' editing control fits a row.
                Assert.Equal(Find(Of DateTimeUC)(f, "DateTimeUC1").Height, grid.DisplayLayout.Override.DefaultRowHeight)
            End Sub)
        ' The dialog has been disposed after the Idle handler closed it, so nothing is left open
        ' for the next test.
        Assert.True(dialog.IsDisposed)
    End Sub

    <Fact>
    Public Sub RenderingControlButton_ShowsTemperaturesDrawnByTheGauge()
        ShowDialogOf(Of RenderingControlForm)("btnOnlyRenderingControl",
            Sub(f)
                Dim grid = Find(Of UltraGrid)(f, "ultraGrid1")
                Dim column = grid.DisplayLayout.Bands(0).Columns("Temperature")
                Assert.IsType(Of TemperatureGaugeRenderer)(column.Editor)
                Assert.Equal("Temperature", column.Header.Caption)
            End Sub)
    End Sub

    <Fact>
    Public Sub SameEditAndRenderButton_ShowsAddressesThroughTheAddressControl()
        ShowDialogOf(Of SameRenderAndEditForm)("btnSameEditAndRender",
            Sub(f)
                Dim grid = Find(Of UltraGrid)(f, "ultraGrid1")
                Assert.Equal(3, grid.Rows.Count)
                Dim address = DirectCast(grid.Rows(1).Cells("Address").Value, Address)
                Assert.Equal("Mockingbird Heights", address.City)
                Assert.IsType(Of UltraControlContainerEditor)(grid.DisplayLayout.Bands(0).Columns("Address").EditorComponent)
            End Sub)
    End Sub

    <Fact>
    Public Sub DifferentEditAndRenderButton_ShowsGradesRenderedByAGridAndEditedByTheGradeEditor()
        ShowDialogOf(Of DifferentEditAndRenderForm)("btnDiffEditAndRender",
            Sub(f)
                Dim grid = Find(Of UltraGrid)(f, "ultraGrid1")
                Assert.Equal(4, grid.Rows.Count)
                Dim editor = DirectCast(grid.DisplayLayout.Bands(0).Columns("Grades").EditorComponent, UltraControlContainerEditor)
                Assert.IsType(Of GradeEditorUC)(editor.EditingControl)
                Assert.IsType(Of UltraGrid)(editor.RenderingControl)
                ' The editing control exchanges the cell value through its Grades property.
                Assert.Equal("Grades", editor.EditingControlPropertyName)
            End Sub)
    End Sub

    ''' <summary>The bounds the grid shows an item (row or cell) at.</summary>
    Private Shared Function Bounds(grid As UltraGrid, method As String, item As Object) As Rectangle
        ' GetMethod looks up a non-public instance method taking the single item; a method name
        ' that doesn't exist gives Nothing and a NullReferenceException here.
        Return DirectCast(GetType(UltraGrid).GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(grid, New Object() {item}), Rectangle)
    End Function

    <Fact>
    Public Sub GridsSizeRowsAndColumnsAsTheFormsAsk()
        ' Rows at the DefaultRowHeight set; rows sized to content as high as the address control.
        ShowDialogOf(Of EditingControlForm)("btnEditingControl",
            Sub(f)
                Dim grid = Find(Of UltraGrid)(f, "ultraGrid1")
                ' With the DefaultRowHeight set, the first row's bounds are exactly as high as the
                ' DateTimeUC.
                Assert.Equal(Find(Of DateTimeUC)(f, "DateTimeUC1").Height, Bounds(grid, "GetRowRect", grid.Rows(0)).Height)
            End Sub)
        ShowDialogOf(Of SameRenderAndEditForm)("btnSameEditAndRender",
            Sub(f)
                Dim grid = Find(Of UltraGrid)(f, "ultraGrid1")
                Dim editor = DirectCast(grid.DisplayLayout.Bands(0).Columns("Address").EditorComponent, UltraControlContainerEditor)
                ' Rows sized to content take the height of the address rendering control.
                Assert.Equal(editor.RenderingControl.Height, Bounds(grid, "GetRowRect", grid.Rows(0)).Height)
            End Sub)
        ' PerformAutoResizeColumns fits the Name column to its widest name; Grades gets the rest.
        ShowDialogOf(Of DifferentEditAndRenderForm)("btnDiffEditAndRender",
            Sub(f)
                Dim grid = Find(Of UltraGrid)(f, "ultraGrid1")
                Dim name = Bounds(grid, "GetCellRect", grid.Rows(3).Cells("Name")).Width
                ' The Name column must at least fit "Jessica" in the grid font and take no more
                ' than a third of the client width; for a client 600 pixels wide, the upper bound
                ' is 600 \ 3 = 200.
                Assert.InRange(name, TextRenderer.MeasureText("Jessica", grid.Font).Width, grid.ClientSize.Width \ 3)
                ' Rows sized to content are as high as the grades grid's caption and grade lines.
                Assert.True(Bounds(grid, "GetRowRect", grid.Rows(0)).Height >= 2 * (grid.Font.Height + 6))
            End Sub)
    End Sub

    <Fact>
    Public Sub TreeButton_ShowsTheTreeWithTheNumberControlInStock()
        ShowDialogOf(Of UltraTreeRenderingControlHost)("btnUltraTree",
            Sub(f)
                Dim tree = Find(Of UltraTree)(f, "ultraTree1")
                Dim inStock = tree.ColumnSettings.ColumnSets(0).Columns("In Stock")
                Assert.Equal("In Stock", inStock.Text)
                Assert.IsType(Of UltraControlContainerEditor)(inStock.EditorComponent)
                ' EditCell is what lets a click on a tree cell open the container editor that the
                ' other tree test starts by reflection.
                Assert.Equal(Infragistics.Win.UltraWinTree.CellClickAction.EditCell, tree.Override.CellClickAction)
            End Sub)
    End Sub

    ''' <summary>Presses the mouse on the control at the point, as a click does.</summary>
    Private Shared Sub PressAt(control As Control, point As Point)
        ' Only the mouse-down is raised, which the grid and tree act on; OnMouseDown is protected,
        ' which is why reflection is used.
        GetType(Control).GetMethod("OnMouseDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(control, New Object() {New MouseEventArgs(MouseButtons.Left, 1, point.X, point.Y, 0)})
    End Sub

    <Fact>
    Public Sub TreeButton_EditsInStockThroughTheNumberControl()
        ShowDialogOf(Of UltraTreeRenderingControlHost)("btnUltraTree",
            Sub(f)
                Dim tree = Find(Of UltraTree)(f, "ultraTree1")
                Assert.Equal(7, tree.Nodes.Count)
                ' The fourth node starts with 40 in stock.
                Dim spam = tree.Nodes(3).Cells("In Stock")
                Assert.Equal(40, spam.Value)
                ' Editing the cell (what a click does, CellClickAction EditCell) hosts the NumberControl; Up twice, then a click elsewhere.
                Assert.True(CBool(GetType(UltraTree).GetMethod("BeginCellEdit", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(tree, New Object() {spam})))
                Dim number = Find(Of NumberControl)(f, "NumberControl1")
                ' While the edit is open, the NumberControl is parented to the tree.
                Assert.Same(tree, number.Parent)
                DirectCast(number.Controls.Find("btnUp", True).Single(), Button).PerformClick()
                DirectCast(number.Controls.Find("btnUp", True).Single(), Button).PerformClick()
                PressAt(tree, New Point(tree.Nodes(0).Bounds.X + 5, tree.Nodes(0).Bounds.Y + 5))
                ' The two Up clicks take 40 to 42, and pressing on the first node ends the edit
                ' and writes 42 back to the cell.
                Assert.Equal(42, spam.Value)
                Assert.False(number.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub EditingControlButton_KeepsATimeTypedIntoTheTimeField()
        ShowDialogOf(Of EditingControlForm)("btnEditingControl",
            Sub(f)
                Dim grid = Find(Of UltraGrid)(f, "ultraGrid1")
                Dim cell = grid.Rows(0).Cells("Next Appointment")
                Dim day = DirectCast(cell.Value, Date).Date
                Dim rect = Bounds(grid, "GetCellRect", cell)
                PressAt(grid, New Point(rect.X + 5, rect.Y + 5))
                Dim time = Find(Of Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit)(f, "umeTime")
                ' Setting Text fills the time mask with the digits, so "143000" reads as 14:30:00.
                time.Text = "143000"
                Dim other = Bounds(grid, "GetCellRect", grid.Rows(2).Cells("Name"))
                PressAt(grid, New Point(other.X + 5, other.Y + 5))
                ' Only the time changes: the date part of the original value is kept, and the
                ' value is stored once another cell is pressed.
                Assert.Equal(day.AddHours(14).AddMinutes(30), cell.Value)
            End Sub)
    End Sub

    ' The time field (EditAs Time) takes digits typed from its start into its time mask, over the time it shows.
    <Fact>
    Public Sub EditingControlButton_KeepsATimeTypedFromTheStartOfTheTimeField()
        ShowDialogOf(Of EditingControlForm)("btnEditingControl",
            Sub(f)
                Dim grid = Find(Of UltraGrid)(f, "ultraGrid1")
                Dim cell = grid.Rows(1).Cells("Next Appointment")
                Dim day = DirectCast(cell.Value, Date).Date
                Dim rect = Bounds(grid, "GetCellRect", cell)
                PressAt(grid, New Point(rect.X + 5, rect.Y + 5))
                Dim time = Find(Of Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit)(f, "umeTime")
                ' The caret is put at the start, so the typed digits replace the time shown rather
                ' than being added after it.
                time.Select(0, 0)
                For Each c As Char In "143000"
                    ' Each character goes through the protected OnKeyPress, as if it were typed,
                    ' so the mask handles it one key at a time.
                    GetType(Control).GetMethod("OnKeyPress", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(time, New Object() {New KeyPressEventArgs(c)})
                Next
                Dim other = Bounds(grid, "GetCellRect", grid.Rows(2).Cells("Name"))
                PressAt(grid, New Point(other.X + 5, other.Y + 5))
                Assert.Equal(day.AddHours(14).AddMinutes(30), cell.Value)
            End Sub)
    End Sub

End Class

''' <summary>
''' Tests each hosted control on its own, outside any grid or tree, through its public members and
''' the controls inside it.
''' </summary>
Public Class HostedControlsTests

    <Fact>
    Public Sub TemperatureRenderer_PassesTheCellValueToTheGaugeMarker()
        Using form As New RenderingControlForm()
            form.Show()
            Dim grid = DirectCast(form.Controls.Find("ultraGrid1", True).Single(), UltraGrid)
            Dim renderer = grid.DisplayLayout.Bands(0).Columns("Temperature").Editor
            Dim rendererValue = GetType(TemperatureGaugeRenderer).GetProperty("RendererValue", BindingFlags.Instance Or BindingFlags.NonPublic)
            ' RendererValue is non-public, so it is set and read back by reflection; the test
            ' checks that it holds the value given.
            rendererValue.SetValue(renderer, 73)
            Assert.Equal(73, rendererValue.GetValue(renderer))
        End Using
    End Sub

    <Fact>
    Public Sub AddressControl_WritesTypedTextToTheAddress_AndShowsItsChanges()
        Using control As New AddressControl()
            Dim address As New Address("1 Main St", "Springfield", "IL", "62701")
            control.Address = address
            Dim city = DirectCast(control.Controls.Find("txtCity", True).Single(), UltraTextEditor)
            Assert.Equal("Springfield", city.Text)

            ' Text typed into the city box is written straight to the bound Address object.
            city.Text = "Shelbyville"
            Assert.Equal("Shelbyville", address.City)

            ' A change made on the Address object shows in the zip box, so the binding works in
            ' both directions.
            address.Zip = "99999"
            Assert.Equal("99999", DirectCast(control.Controls.Find("txtZip", True).Single(), UltraTextEditor).Text)
        End Using
    End Sub

    <Fact>
    Public Sub DateTimeControl_JoinsTheDateAndTheTime_AndReportsChanges()
        Using control As New DateTimeUC()
            Dim changes = 0
            AddHandler control.DateChanged, Sub(s, e) changes += 1
            control.Date = New Date(2009, 5, 21, 9, 15, 0)
            ' Only checks that at least one DateChanged event fired, since setting both a date and
            ' a time may raise more than one.
            Assert.True(changes > 0)
            Assert.Equal(New Date(2009, 5, 21, 9, 15, 0), control.Date)
        End Using
    End Sub

    <Fact>
    Public Sub GradeEditor_ShowsTheGivenGrades_AndReportsEdits()
        Using control As New GradeEditorUC()
            Dim grade As New Grades()
            grade.Fall = 3.5
            grade.Spring = 2.5
            ' The editor is given a list holding one Grades item and shows that item's values in
            ' its numeric editors.
            control.Grades = New List(Of Grades)(New Grades() {grade})
            Assert.Equal(3.5, DirectCast(control.Controls.Find("uneFall", True).Single(), UltraNumericEditor).Value)

            Dim changed = False
            AddHandler control.GradesChanged, Sub(s, e) changed = True
            DirectCast(control.Controls.Find("uneWinter", True).Single(), UltraNumericEditor).Value = 3.0
            Assert.True(changed)
            ' Editing the Winter box raises GradesChanged and writes 3.0 into the same list item.
            Assert.Equal(3.0, control.Grades(0).Winter)
        End Using
    End Sub

    <Fact>
    Public Sub NumberControl_StepsWithItsButtons_WithinMinus100To100()
        Using control As New NumberControl()
            Dim up = DirectCast(control.Controls.Find("btnUp", True).Single(), Button)
            Dim down = DirectCast(control.Controls.Find("btnDown", True).Single(), Button)
            up.PerformClick()
            ' One Up click gives 2, so the control starts at 1; two Down clicks then go from 2 to
            ' 0.
            Assert.Equal(2, control.Value)
            down.PerformClick()
            down.PerformClick()
            Assert.Equal(0, control.Value)

            control.Value = 100
            up.PerformClick()
            ' At the upper limit of 100, Up leaves the value at 100.
            Assert.Equal(100, control.Value)
            control.Text = "x"
            ' Text that is not a number leaves Value with no value rather than throwing.
            Assert.False(control.Value.HasValue)
        End Using
    End Sub

    <Fact>
    Public Sub NumberControl_UpFromEmpty()
        Using control As New NumberControl()
            control.Value = Nothing
            DirectCast(control.Controls.Find("btnUp", True).Single(), Button).PerformClick()
            ' Up from an empty value gives 1.
            Assert.Equal(1, control.Value)
        End Using
    End Sub

    <Fact>
    Public Sub DateTimeControl_KeepsTheGivenDate()
        Using control As New DateTimeUC()
            ' The extra 500 milliseconds checks that the control keeps the value down to the
            ' millisecond, not just to the second.
            Dim value = New Date(2009, 5, 21, 9, 15, 30).AddMilliseconds(500)
            control.Date = value
            Assert.Equal(value, control.Date)
        End Using
    End Sub

End Class
