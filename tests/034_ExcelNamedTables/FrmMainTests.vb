' Checks the named table sample: loading the workbook, then what the style, sort and filter combos
' do to the workbook's first table, and what Export Modifications saves. Each test shows a fresh
' frmMain and reaches the workbook through its private currentWorkbook field. Export is tested by
' answering the save dialog and any message box from Application.Idle handlers, then reading the
' saved file back, with the library's own Workbook.Load for the style and sort and with ClosedXML
' for which rows are hidden.
Imports System.IO
Imports System.Reflection
Imports Excel_NamedTables
Imports Infragistics.Documents.Excel
Imports Infragistics.Documents.Excel.Filtering
Imports Infragistics.Documents.Excel.Sorting
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports Xunit

' The forms of the tests share WinForms state: the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' xUnit makes a new instance for each test, so each test gets a newly shown form, which Dispose
''' closes.
''' </summary>
Public Class FrmMainTests
    Implements IDisposable

    Private ReadOnly form As New frmMain()

    Public Sub New()
        form.Show()
        ' Pending messages are handled before any test reads the form.
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Close()
    End Sub

    Private Function Find(Of T As Control)(name As String) As T
        Return DirectCast(form.Controls.Find(name, True).Single(), T)
    End Function

    Private ReadOnly Property Table As WorksheetTable
        Get
            ' The workbook is private to the form, so it is read by reflection; every check goes
            ' to the first table of the first worksheet.
            Dim workbook = DirectCast(GetType(frmMain).GetField("currentWorkbook", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(form), Workbook)
            Return workbook.Worksheets(0).Tables(0)
        End Get
    End Property

    <Fact>
    Public Sub Load_ShowsTheEmbeddedWorkbooksTable()
        Assert.Equal("SalesTable", Find(Of UltraLabel)("lblTableNameValue").Text)
        Assert.Equal(6, Table.Columns.Count)
        Assert.True(Find(Of UltraComboEditor)("cboTableStyle").Items.Count > 50)
        ' Each sort combo carries the table column it controls in its Tag.
        Assert.Same(Table.Columns(0), Find(Of UltraComboEditor)("cboSortConditionColumn1").Tag)
        Assert.Equal(3, Find(Of UltraComboEditor)("cboSortConditionColumn2").Items.Count)
        Assert.Equal(4, Find(Of UltraComboEditor)("cboFilterColumn6").Items.Count)
    End Sub

    <Fact>
    Public Sub TableStyleCombo_GivesTheTableThatStyle()
        Dim combo = Find(Of UltraComboEditor)("cboTableStyle")
        combo.SelectedIndex = 3
        ' The style given to the table is the one named by the selected item's display text.
        Assert.Equal(combo.Items(3).DisplayText, Table.Style.Name)
    End Sub

    <Fact>
    Public Sub SortCombo_SetsAndClearsTheColumnsSortCondition()
        Dim combo = Find(Of UltraComboEditor)("cboSortConditionColumn5")
        combo.SelectedIndex = 1
        Assert.Equal(SortDirection.Descending, DirectCast(Table.Columns(4).SortCondition, OrderedSortCondition).SortDirection)
        combo.SelectedIndex = 2
        ' In the sort combos, index 1 sorts the column descending and index 2 clears its sort
        ' condition.
        Assert.Null(Table.Columns(4).SortCondition)
    End Sub

    <Fact>
    Public Sub FilterCombo_AppliesAndClearsTheColumnsFilter()
        Dim combo = Find(Of UltraComboEditor)("cboFilterColumn6")
        combo.SelectedIndex = 1
        Assert.Equal(AverageFilterType.BelowAverage, DirectCast(Table.Columns(5).Filter, AverageFilter).Type)
        combo.SelectedIndex = 3
        Assert.IsType(Of YearToDateFilter)(Table.Columns(5).Filter)
        combo.SelectedIndex = 2
        ' In this filter combo, index 1 is below average, index 3 is year to date and index 2
        ' clears the filter.
        Assert.Null(Table.Columns(5).Filter)
    End Sub

    ''' <summary>Clicks Export Modifications, answers its save dialog with the file, and hands the saved file to the check.</summary>
    Private Sub ExportTo(check As Action(Of String))
        ' A random name in the temp folder keeps test runs from writing over each other; the file
        ' is deleted in the Finally block.
        Dim file = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName() & ".xlsx")
        Dim answer As EventHandler = Nothing
        answer = Sub(s, e)
                     ' The save dialog is found as a form whose type is named DialogForm, and its
                     ' FileDialog is reached through the private owner field.
                     Dim dialogForm = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.GetType().Name = "DialogForm")
                     If dialogForm Is Nothing OrElse Not dialogForm.Visible Then Return
                     RemoveHandler Application.Idle, answer
                     Dim dialog = dialogForm.GetType().GetField("owner", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(dialogForm)
                     Dim fileName = DirectCast(GetType(FileDialog).GetField("fileNameComboBox", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(dialog), ComboBox)
                     fileName.Text = file
                     ' The file name is typed into the dialog's private name box and its save
                     ' button is clicked, which completes the export with that path.
                     DirectCast(GetType(FileDialog).GetField("openSaveButton", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(dialog), Button).PerformClick()
                 End Sub
        ' Where no program opens the saved file, the message that says so is answered.
        Dim closeBox As EventHandler = Sub(s, e)
                                           ' This handler stays hooked for the whole export and
                                           ' closes any visible message box each time Idle fires.
                                           Dim box = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.GetType().Name = "MessageBoxForm" AndAlso f.Visible)
                                           If box IsNot Nothing Then box.Close()
                                       End Sub
        Try
            AddHandler Application.Idle, answer
            AddHandler Application.Idle, closeBox
            Find(Of UltraButton)("btnExportModifications").PerformClick()
            check(file)
        Finally
            RemoveHandler Application.Idle, answer
            RemoveHandler Application.Idle, closeBox
            If System.IO.File.Exists(file) Then System.IO.File.Delete(file)
        End Try
    End Sub

    <Fact>
    Public Sub ExportModifications_SavesTheChangedWorkbook()
        Find(Of UltraComboEditor)("cboTableStyle").SelectedIndex = 5
        Find(Of UltraComboEditor)("cboSortConditionColumn5").SelectedIndex = 1
        ExportTo(Sub(file)
                     Dim saved = Workbook.Load(file)
                     Dim table = saved.Worksheets("Sales").Tables(0)
                     Assert.Equal("SalesTable", table.Name)
                     Assert.Equal(Find(Of UltraComboEditor)("cboTableStyle").Items(5).DisplayText, table.Style.Name)
                     ' Reads rows 1 to 24 below the header, in the fifth column, which the
                     ' descending sort was set on.
                     Dim units = Enumerable.Range(1, 24).Select(Function(r) CDbl(saved.Worksheets("Sales").Rows(r).Cells(4).Value)).ToList()
                     Assert.Equal(units.OrderByDescending(Function(u) u).ToList(), units)
                 End Sub)
    End Sub

    <Fact>
    Public Sub ExportModifications_HidesTheRowsTheFilterLeavesOut_AfterTheSort()
        Find(Of UltraComboEditor)("cboSortConditionColumn5").SelectedIndex = 1
        Find(Of UltraComboEditor)("cboFilterColumn6").SelectedIndex = 0
        ExportTo(Sub(file)
                     Using saved As New ClosedXML.Excel.XLWorkbook(file)
                         Dim rows = saved.Worksheet("Sales").Table(0).DataRange.Rows().ToList()
                         Dim average = rows.Average(Function(r) r.Cell(6).GetDouble())
                         ' The average is taken over every data row, hidden or not; each row must
                         ' be hidden exactly when its sixth-column value is at or below that
                         ' average.
                         Assert.All(rows, Sub(r) Assert.Equal(r.Cell(6).GetDouble() <= average, r.WorksheetRow().IsHidden))
                     End Using
                 End Sub)
    End Sub

End Class
