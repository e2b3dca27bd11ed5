' Lets the user inspect and change the first table in a sample workbook embedded in the assembly,
' then save the result as .xlsx and open it. On form load the sort and filter combos get their
' shared value lists, and the workbook is loaded. The style combo is filled from the workbook's
' standard table styles, and the table's name, style and per-column sort and filter states are
' shown. ShowTableSummary stores each table column in the Tag of its two combos, and the
' ValueChanged handlers read that Tag to write sort conditions and filters straight back into the
' loaded workbook. Edits stay in memory until SaveWorkbook writes them out.
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.IO
Imports Infragistics.Documents.Excel
Imports Infragistics.Documents.Excel.Filtering
Imports Infragistics.Documents.Excel.Sorting
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports System.Diagnostics
Imports System.Reflection

Public Class frmMain
    ''' <summary>
    ''' The workbook being edited; Nothing until LoadWorkbook loads it, and every handler reads and
    ''' changes this same instance.
    ''' </summary>
    Private currentWorkbook As Workbook
    ''' <summary>
    ''' Labels split from a comma-separated resource, where position matters: 0 and 1 label
    ''' ascending and descending, and 2 is the no-sort label, shown for a column without a sort
    ''' condition and mapped back to clearing it.
    ''' </summary>
    Private ReadOnly SortDirectionValues As String() = My.Resources.SortDirectionValues.Split(","c)
    ''' <summary>
    ''' Labels whose positions ApplyFilter maps to actions: 0 above average, 1 below average, 2 no
    ''' filter (also shown for columns without one), 3 year to date.
    ''' </summary>
    Private ReadOnly FilterValues As String() = My.Resources.FilterValues.Split(","c)
    Private worksheetTableNames As List(Of String)
    Private tablesToRemove As New List(Of String)

    Private Sub SaveWorkbook()
        Dim sfd = New SaveFileDialog With {
        .Filter = "Excel files|*.xlsx",
        .DefaultExt = "xlsx"
        }
        ' The check comes after the dialog is built, so with no workbook the method returns
        ' without ever showing it.
        If currentWorkbook Is Nothing Then
            Return
        End If
        If sfd.ShowDialog = DialogResult.OK Then
            Try

                ' The Using block closes the stream before Process.Start, so the file is fully
                ' written and released when its associated application opens it.
                Using stream = sfd.OpenFile
                    currentWorkbook.Save(stream)
                End Using
                ' Opening the saved file has its own handler, so a failure there shows the
                ' formatted resource message while the file stays saved; the outer block catches
                ' only IOException from the save.
                Try
                    Diagnostics.Process.Start(sfd.FileName)
                Catch ex As Exception
                    Dim errorMessage = String.Format(My.Resources.NamedTables_SaveError, ex.Message)
                    MessageBox.Show(errorMessage)
                End Try
            Catch ex As IOException
                MessageBox.Show(ex.Message)
            End Try
        End If
    End Sub
    Private Sub LoadWorkbook()
        InvalidateWorkbook()
        Dim fileName = "Excel_NamedTables.NamedTables.xlsx"
        ' The workbook is read from a resource embedded in this assembly under this exact name,
        ' not from a file on disk.
        Using workBookStream = Me.GetType().Assembly.GetManifestResourceStream(fileName)
            currentWorkbook = Workbook.Load(workBookStream)
            ' Styles are filled right after loading because the list comes from the loaded
            ' workbook's StandardTableStyles.
            FillStandardStyles(cboTableStyle)
        End Using

        If currentWorkbook Is Nothing Then
            Return
        End If

        ' The worksheet is found by a name from resources, while OnStandardStylesSelectionChanged
        ' writes to the first worksheet by index.
        ShowTableSummary(currentWorkbook.Worksheets(My.Resources.NamedTables_WorksheetName))
    End Sub
    Private Sub InvalidateWorkbook()
        currentWorkbook = Nothing
    End Sub

    ''' <summary>
    ''' Only the first table is shown; a sheet with no tables leaves every control untouched and
    ''' every combo Tag empty, so the sort and filter handlers then do nothing.
    ''' </summary>
    Private Sub ShowTableSummary(ByVal sheet As Worksheet)
        If sheet.Tables.Count <= 0 Then
            Return
        End If

        lblTableNameValue.Text = sheet.Tables(0).Name
        cboTableStyle.SelectedText = sheet.Tables(0).Style.Name
        Dim index = 0
        ' Columns are matched to combo pairs by position, and columns past the sixth are walked
        ' but get no controls; a four-column table fills pairs 1 to 4 and leaves pairs 5 and 6
        ' untagged.
        For Each column As WorksheetTableColumn In sheet.Tables(0).Columns
            Select Case index
                Case 0
                    ' On the first pass the text is set before the Tag, so any ValueChanged raised
                    ' by this assignment finds no column and writes nothing back to the workbook.
                    cboSortConditionColumn1.SelectedText = If(column.SortCondition Is Nothing, SortDirectionValues(2), column.SortCondition.SortDirection.ToString())
                    cboFilterColumn1.SelectedText = If(column.Filter Is Nothing, FilterValues(2), column.Filter.ToString())

                    'Use tag to hold corresponding column
                    cboSortConditionColumn1.Tag = column
                    cboFilterColumn1.Tag = column
                Case 1
                    cboSortConditionColumn2.SelectedText = If(column.SortCondition Is Nothing, SortDirectionValues(2), column.SortCondition.SortDirection.ToString())
                    cboFilterColumn2.SelectedText = If(column.Filter Is Nothing, FilterValues(2), column.Filter.ToString())

                    'Use tag to hold corresponding column
                    cboSortConditionColumn2.Tag = column
                    cboFilterColumn2.Tag = column
                Case 2
                    cboSortConditionColumn3.SelectedText = If(column.SortCondition Is Nothing, SortDirectionValues(2), column.SortCondition.SortDirection.ToString())
                    cboFilterColumn3.SelectedText = If(column.Filter Is Nothing, FilterValues(2), column.Filter.ToString())

                    'Use tag to hold corresponding column
                    cboSortConditionColumn3.Tag = column
                    cboFilterColumn3.Tag = column
                Case 3
                    cboSortConditionColumn4.SelectedText = If(column.SortCondition Is Nothing, SortDirectionValues(2), column.SortCondition.SortDirection.ToString())
                    cboFilterColumn4.SelectedText = If(column.Filter Is Nothing, FilterValues(2), column.Filter.ToString())

                    'Use tag to hold corresponding column
                    cboSortConditionColumn4.Tag = column
                    cboFilterColumn4.Tag = column
                Case 4
                    cboSortConditionColumn5.SelectedText = If(column.SortCondition Is Nothing, SortDirectionValues(2), column.SortCondition.SortDirection.ToString())
                    cboFilterColumn5.SelectedText = If(column.Filter Is Nothing, FilterValues(2), column.Filter.ToString())

                    'Use tag to hold corresponding column
                    cboSortConditionColumn5.Tag = column
                    cboFilterColumn5.Tag = column
                Case 5
                    cboSortConditionColumn6.SelectedText = If(column.SortCondition Is Nothing, SortDirectionValues(2), column.SortCondition.SortDirection.ToString())
                    cboFilterColumn6.SelectedText = If(column.Filter Is Nothing, FilterValues(2), column.Filter.ToString())

                    'Use tag to hold corresponding column
                    cboSortConditionColumn6.Tag = column
                    cboFilterColumn6.Tag = column
            End Select

            index += 1
        Next
    End Sub

    Private Sub FillStandardStyles(ByVal cb As UltraComboEditor)
        worksheetTableNames = New List(Of String)

        ' Items are added in collection order, so an item's index in the combo equals the style's
        ' index in StandardTableStyles, which OnStandardStylesSelectionChanged relies on.
        For Each tableStyle As WorksheetTableStyle In currentWorkbook.StandardTableStyles
            cb.Items.Add(New ValueListItem(tableStyle, tableStyle.Name))
        Next
    End Sub

    Private Sub FillSortDirection()
        Dim list = New ValueList()
        ' The first two entries carry a SortDirection as their data value; the third has only
        ' display text.
        list.ValueListItems.Add(SortDirection.Ascending, SortDirectionValues(0))
        list.ValueListItems.Add(SortDirection.Descending, SortDirectionValues(1))
        list.ValueListItems.Add(SortDirectionValues(2))
        ' One ValueList instance is shared by all six combos.
        cboSortConditionColumn1.ValueList = list
        cboSortConditionColumn2.ValueList = list
        cboSortConditionColumn3.ValueList = list
        cboSortConditionColumn4.ValueList = list
        cboSortConditionColumn5.ValueList = list
        cboSortConditionColumn6.ValueList = list
    End Sub
    Private Sub FillFilter()
        Dim list = New ValueList()
        list.ValueListItems.Add(FilterValues(0))
        list.ValueListItems.Add(FilterValues(1))
        list.ValueListItems.Add(FilterValues(2))
        list.ValueListItems.Add(FilterValues(3))
        cboFilterColumn1.ValueList = list
        cboFilterColumn2.ValueList = list
        cboFilterColumn3.ValueList = list
        cboFilterColumn4.ValueList = list
        cboFilterColumn5.ValueList = list
        cboFilterColumn6.ValueList = list
    End Sub

    Private Sub ApplyFilter(ByVal column As WorksheetTableColumn, ByVal selectedFilter As String)
        ' The text is mapped back to its position in FilterValues; text not in the array gives -1,
        ' matches no case and leaves the column unchanged.
        Select Case Array.IndexOf(FilterValues, selectedFilter)
            Case 0
                column.ApplyAverageFilter(AverageFilterType.AboveAverage)
            Case 1
                column.ApplyAverageFilter(AverageFilterType.BelowAverage)
            Case 2
                column.ClearFilter()
            Case 3
                column.ApplyYearToDateFilter()
        End Select
    End Sub

    ''' <summary>
    ''' The value lists are put on the combos before ShowTableSummary sets their text.
    ''' </summary>
    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        FillSortDirection()
        FillFilter()
        LoadWorkbook()
    End Sub

    Private Sub OnExportExcelClick(ByVal sender As Object, ByVal e As EventArgs) Handles btnExportModifications.Click
        SaveWorkbook()
    End Sub

    Private Sub OnStandardStylesSelectionChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboTableStyle.ValueChanged
        Dim cb = TryCast(sender, UltraComboEditor)
        ' SelectedIndex indexes the style collection directly, relying on FillStandardStyles
        ' having added the items in collection order.
        currentWorkbook.Worksheets(0).Tables(0).Style = currentWorkbook.StandardTableStyles(cb.SelectedIndex)
    End Sub

    Private Sub OnSortSelectionChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboSortConditionColumn1.ValueChanged, cboSortConditionColumn2.ValueChanged, cboSortConditionColumn3.ValueChanged, cboSortConditionColumn4.ValueChanged, cboSortConditionColumn5.ValueChanged, cboSortConditionColumn6.ValueChanged
        Dim cb = TryCast(sender, UltraComboEditor)
        Dim column = CType(cb.Tag, WorksheetTableColumn)

        'Value from acompanying ValueList
        If column IsNot Nothing Then
            ' Index 2 is the no-sort entry and removes the condition; any other index is cast to
            ' SortDirection, so entries 0 and 1 must stay in the same order as the enum values of
            ' Ascending and Descending.
            If cb.SelectedIndex <> 2 Then
                column.SortCondition = New OrderedSortCondition(CType(cb.SelectedIndex, SortDirection))
            Else
                column.SortCondition = Nothing
            End If
        End If
    End Sub

    Private Sub OnFiltersSelectionChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboFilterColumn1.ValueChanged, cboFilterColumn2.ValueChanged, cboFilterColumn3.ValueChanged, cboFilterColumn4.ValueChanged, cboFilterColumn5.ValueChanged, cboFilterColumn6.ValueChanged
        Dim cb = TryCast(sender, UltraComboEditor)
        Dim column = CType(cb.Tag, WorksheetTableColumn)

        ' SelectedItem is checked because a combo can change value with no list item selected; its
        ' text is then matched against FilterValues.
        If column IsNot Nothing AndAlso cb.SelectedItem IsNot Nothing Then
            ApplyFilter(column, cb.SelectedItem.ToString())
        End If
    End Sub
End Class
