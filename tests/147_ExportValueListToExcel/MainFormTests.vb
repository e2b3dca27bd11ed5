' Tests the value-list export form. Each test shows a fresh MainForm, finds controls by name
' through nested containers, and drives either the Computer column's dropdown or the export
' button. It then checks the bound TestDataItem, the grid's value list, or the written workbook
' and message. A message box blocks the calling thread, so CloseMessageOf runs the action while a
' timer closes every other open form and records its text. Forms are closed and temporary files or
' folders removed in Finally blocks.
Imports System.IO
Imports ExportValueListToExcel
Imports Infragistics.Win
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid
Imports Xunit

Public Class MainFormTests

    ''' <summary>
    ''' Searches child controls recursively; Single throws when no control or more than one control
    ''' has that name, so a renamed control fails the test at once.
    ''' </summary>
    Private Shared Function Find(Of T As Control)(form As Form, name As String) As T
        Return DirectCast(form.Controls.Find(name, True).Single(), T)
    End Function

    ''' <summary>Clicks the export button and closes the message box it shows; returns the box's text.</summary>
    Private Shared Function ClickExport(form As Form) As String
        Return CloseMessageOf(form, Sub() Find(Of UltraButton)(form, "UltraButton_ExportToExcel").PerformClick())
    End Function

    ''' <summary>Does the action and closes the message box it shows; returns the box's text.</summary>
    Private Shared Function CloseMessageOf(form As Form, action As Action) As String
        Dim shown As String = Nothing
        ' A WinForms Timer ticks on the UI thread through the modal loop that the message box
        ' runs, so it fires while action() is still blocked inside the box.
        Dim closer As New Timer With {.Interval = 50}
        AddHandler closer.Tick, Sub()
                                    ' ToList copies OpenForms first, because closing a form during
                                    ' the loop would change the collection. Any form other than
                                    ' the test form counts as the box; with several open, shown
                                    ' keeps the last one's text.
                                    For Each open In Application.OpenForms.Cast(Of Form)().Where(Function(f) f IsNot form).ToList()
                                        ' Mono's message box draws its text itself; it keeps it in a string field.
                                        shown = String.Join(" ", open.GetType().GetFields(Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Where(Function(f) f.FieldType Is GetType(String)).Select(Function(f) CStr(f.GetValue(open))))
                                        open.Close()
                                    Next
                                End Sub
        closer.Start()
        Try
            action()
        Finally
            ' Stopped and disposed even when the action throws, so no tick reaches later tests; if
            ' no box appeared, the function returns Nothing.
            closer.Stop()
            closer.Dispose()
        End Try
        Return shown
    End Function

    <Fact>
    Public Sub Load_BindsComputersAndGivesTheColumnTheValueList()
        Dim form As New MainForm()
        Try
            form.Show()
            Dim grid = Find(Of UltraGrid)(form, "UltraGrid1")
            Assert.Equal(5, grid.Rows.Count)
            Dim column = grid.DisplayLayout.Bands(0).Columns("Computer")
            ' The column's value list must be the very object the layout stores under "vList", not
            ' a copy with equal items.
            Dim list = DirectCast(column.ValueList, ValueList)
            Assert.Same(grid.DisplayLayout.ValueLists("vList"), list)
            Assert.Equal(5, list.ValueListItems.Count)
            Assert.Equal(ColumnStyle.DropDownValidate, column.Style)
            Assert.EndsWith("ExportValueListToExcel.xlsx", Find(Of UltraTextEditor)(form, "UltraTextEditor_FilePath").Text)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub CreateValueList_CalledAgain_AddsNoSecondList()
        Dim form As New MainForm()
        Try
            form.Show()
            Dim grid = Find(Of UltraGrid)(form, "UltraGrid1")
            ' A second call must reuse the "vList" entry: still one list and five items, neither a
            ' new list nor duplicated items.
            form.CreateValueList(grid)
            Assert.Equal(1, grid.DisplayLayout.ValueLists.Count)
            Assert.Equal(5, grid.DisplayLayout.ValueLists("vList").ValueListItems.Count)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ExportButton_WritesTheWorkbookAndSaysWhere()
        Dim form As New MainForm()
        ' A GUID in "N" format (32 hex digits, no hyphens) gives each run its own file name.
        Dim path = IO.Path.Combine(IO.Path.GetTempPath(), "s11_export_" & Guid.NewGuid().ToString("N") & ".xlsx")
        Try
            form.Show()
            Find(Of UltraTextEditor)(form, "UltraTextEditor_FilePath").Text = path
            Dim message = ClickExport(form)
            Assert.True(File.Exists(path))
            Assert.True(New FileInfo(path).Length > 0)
            Assert.Contains("exported", message)
            Assert.Contains(path, message)
        Finally
            form.Close()
            If File.Exists(path) Then File.Delete(path)
        End Try
    End Sub

    <Fact>
    Public Sub ExportButton_WhenThePathCannotBeWritten_ShowsTheFailure()
        Dim form As New MainForm()
        ' A folder whose name ends in .xlsx cannot be written as a file, so the export takes its
        ' failure path.
        Dim folder = IO.Path.Combine(IO.Path.GetTempPath(), "s11_export_dir_" & Guid.NewGuid().ToString("N") & ".xlsx")
        Directory.CreateDirectory(folder)
        Try
            form.Show()
            Find(Of UltraTextEditor)(form, "UltraTextEditor_FilePath").Text = folder
            Dim message = ClickExport(form)
            Assert.Contains("failed", message)
        Finally
            form.Close()
            ' Succeeds because nothing is ever written into the folder, so it stays empty.
            Directory.Delete(folder)
        End Try
    End Sub

    <Fact>
    Public Sub PickingDellFromTheComputerList_OrTypingToshiba_ChangesTheComputer()
        Dim form As New MainForm()
        Try
            form.Show()
            Dim grid = Find(Of UltraGrid)(form, "UltraGrid1")
            grid.ActiveCell = grid.Rows(0).Cells("Computer")
            grid.PerformAction(UltraGridAction.EnterEditMode)
            ' In edit mode the grid hosts a ComboBox. Picking the item by display text and leaving
            ' edit mode commits the value to the bound item.
            Dim list = grid.Controls.OfType(Of ComboBox)().Single()
            list.SelectedItem = list.Items.Cast(Of ValueListItem)().Single(Function(i) i.DisplayText = "DELL")
            grid.PerformAction(UltraGridAction.ExitEditMode)
            Assert.Equal("DELL", DirectCast(grid.Rows(0).ListObject, TestDataItem).Computer)

            grid.ActiveCell = grid.Rows(2).Cells("Computer")
            grid.PerformAction(UltraGridAction.EnterEditMode)
            ' Text typed to match a list item is accepted the same way as a picked item.
            grid.Controls.OfType(Of ComboBox)().Single().Text = "Toshiba"
            grid.PerformAction(UltraGridAction.ExitEditMode)
            Assert.Equal("Toshiba", DirectCast(grid.Rows(2).ListObject, TestDataItem).Computer)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub TypingAComputerNotInTheList_IsRefusedWithTheDataErrorMessage()
        Dim form As New MainForm()
        Try
            form.Show()
            Dim grid = Find(Of UltraGrid)(form, "UltraGrid1")
            grid.ActiveCell = grid.Rows(1).Cells("Computer")
            grid.PerformAction(UltraGridAction.EnterEditMode)
            grid.Controls.OfType(Of ComboBox)().Single().Text = "Acer"
            ' Leaving edit mode with text that is not in the list raises the data error box, whose
            ' text names the value. Both the bound item and the cell keep their old value.
            Dim message = CloseMessageOf(form, Sub() grid.PerformAction(UltraGridAction.ExitEditMode))
            Assert.Contains("'Acer'", message)
            Assert.Equal("SONY", DirectCast(grid.Rows(1).ListObject, TestDataItem).Computer)
            Assert.Equal("SONY", grid.Rows(1).Cells("Computer").Text)
        Finally
            form.Close()
        End Try
    End Sub

End Class
