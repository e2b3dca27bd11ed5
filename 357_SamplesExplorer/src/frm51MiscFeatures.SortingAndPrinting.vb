' Event handlers for a grid feature demo form, each wiring a check box, combo, button or grid
' event to grid layout settings. Clicking the row selector header is found by hit-testing the
' mouse position, and confirming the prompt selects all rows. The sort and filter handlers share
' one pattern: the Before event applies the process mode chosen in the combo and may show a wait
' cursor, and the matching After event restores the default cursor. The Sort in UC check boxes
' each push one setting to both the combo and the drop-down so the two controls stay alike.
#Region " Imports "

Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win

#End Region

Namespace SamplesExplorer
Partial Public Class frm51MiscFeatures
    Inherits System.Windows.Forms.Form

#Region " RowSelectorHeaderStyle "
    ''' <summary>
    ''' Click has no hit information, so the handler works out what was clicked from the current
    ''' mouse position.
    ''' </summary>
    Private Sub UltraGridRowSelectorHeaderStyle_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ultraGridRowSelectorHeaderStyle.Click
        Dim element As UIElement = Me.ultraGridRowSelectorHeaderStyle.DisplayLayout.UIElement
        ' Control.MousePosition is in screen coordinates. It is converted to grid client
        ' coordinates because ElementFromPoint works from those.
        Dim pointClient As Point = Me.ultraGridRowSelectorHeaderStyle.PointToClient(Control.MousePosition)
        
        ' This yields the deepest element under the point. That may be a child of the header
        ' rather than the header.
        element = element.ElementFromPoint(pointClient)

        If Not element Is Nothing Then
            ' Walks up the element chain to find a row selector header. Clicks anywhere else leave
            ' this Nothing, so no prompt is shown.
            element = element.GetAncestor(GetType(RowSelectorHeaderUIElement))
            
            If Not element Is Nothing Then
                ' The prompt gives the user a chance to back out. Only OK selects; Cancel leaves
                ' the selection unchanged.
                Dim result As DialogResult = MessageBox.Show(Me, My.Resources.Frm51MiscFeatures_HeaderClicked, "", MessageBoxButtons.OKCancel)

                If DialogResult.OK = result Then
                    ' Adds every row from the grid's Rows.All collection to the selection in one
                    ' call.
                    Me.ultraGridRowSelectorHeaderStyle.Selected.Rows.AddRange(Me.ultraGridRowSelectorHeaderStyle.Rows.All)
                End If
            End If
        End If
    End Sub
#End Region

#Region " SyncrhonousSorting "
    Private Sub UltraGridSyncrhonousSorting_BeforeSortChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeSortChangeEventArgs) Handles ultraGridSyncrhonousSorting.BeforeSortChange
        ' The combo's Value is cast straight to ProcessMode, so the combo must hold ProcessMode
        ' values.
        Dim mode As ProcessMode = CType(Me.ultraComboEditorSyncrhonousSorting_ProcessMode.Value, ProcessMode)

        ' The mode set here decides how the grid carries out this sort.
        e.ProcessMode = mode

        If Me.ultraCheckEditorSyncrhonousSorting_ShowWaitCursor.Checked Then
            ' The wait cursor is shown only when the check box is ticked. AfterSortChange puts the
            ' default cursor back.
            Cursor.Current = Cursors.WaitCursor
        End If
    End Sub

    Private Sub UltraGridSyncrhonousSorting_AfterSortChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BandEventArgs) Handles ultraGridSyncrhonousSorting.AfterSortChange
        ' Pairs with BeforeSortChange so the wait cursor does not outlast the sort.
        Cursor.Current = Cursors.Default
    End Sub

    Private Sub UltraGridSyncrhonousSorting_BeforeRowFilterChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeRowFilterChangedEventArgs) Handles ultraGridSyncrhonousSorting.BeforeRowFilterChanged
        ' Same mode selection as for sorting, so one combo controls both sorting and filtering.
        Dim mode As ProcessMode = CType(Me.ultraComboEditorSyncrhonousSorting_ProcessMode.Value, ProcessMode)

        e.ProcessMode = mode

        If Me.ultraCheckEditorSyncrhonousSorting_ShowWaitCursor.Checked Then
            Cursor.Current = Cursors.WaitCursor
        End If
    End Sub

    Private Sub UltraGridSyncrhonousSorting_AfterRowFilterChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterRowFilterChangedEventArgs) Handles ultraGridSyncrhonousSorting.AfterRowFilterChanged
        ' Pairs with BeforeRowFilterChanged to restore the cursor once filtering is done.
        Cursor.Current = Cursors.Default
    End Sub


    ''' <summary>
    ''' Setting Handled keeps the column's values out of the drop-down, so under (All), (Custom),
    ''' (Blanks) and (NonBlanks) the list shows just the ten range filters added below.
    ''' </summary>
    Private Sub UltraGridSyncrhonousSorting_BeforeRowFilterDropDownPopulate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeRowFilterDropDownPopulateEventArgs) Handles ultraGridSyncrhonousSorting.BeforeRowFilterDropDownPopulate
        e.Handled = True

        Dim rangeFilter As ColumnFilter

        ' Ten buckets 100 wide. For i = 3 the filter is >= 300 and < 400, and for i = 9 it is >=
        ' 900 and < 1000. No item covers values below 0 or at 1000 and above.
        For i As Integer = 0 To 9

            ' The And operator means a row matches only when both of its conditions hold.
            rangeFilter = New ColumnFilter(e.Column, FilterLogicalOperator.And)
            Dim lowerValue As Integer = (i * 100)
            Dim upperValue As Integer = (1 + i) * 100
            'Create the condition
            rangeFilter.FilterConditions.Add(FilterComparisionOperator.GreaterThanOrEqualTo, lowerValue)
            ' The upper bound is exclusive, so a value of 100 falls only in the second bucket and
            ' never in two.
            rangeFilter.FilterConditions.Add(FilterComparisionOperator.LessThan, upperValue)

            'Add a new item to the row filter drop down - its data value is the column filter instance.
            e.ValueList.ValueListItems.Add(rangeFilter, ">= " & lowerValue & " and < " & upperValue)
        Next

    End Sub
#End Region

#Region " Sort in UC Related "

    Private Sub UltraCheckEditorSortInUC_AutoFit_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ultraCheckEditorSortInUC_AutoFit.CheckedChanged
        Dim fitStyle As AutoFitStyle
        If Me.ultraCheckEditorSortInUC_AutoFit.Checked Then
            fitStyle = AutoFitStyle.ResizeAllColumns
        Else
            fitStyle = AutoFitStyle.None
        End If

        ' Resizing all columns fits them to the control width. None leaves their own widths.
        Me.ultraComboSortInUC.DisplayLayout.AutoFitStyle = fitStyle
        Me.ultraDropDownSortInUC.DisplayLayout.AutoFitStyle = fitStyle

    End Sub

    Private Sub UltraCheckEditorSortInUC_EnableSorting_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ultraCheckEditorSortInUC_EnableSorting.CheckedChanged
        Dim clickAction As HeaderClickAction
        If Me.ultraCheckEditorSortInUC_EnableSorting.Checked Then
            ' SortMulti makes header clicks sort, with multiple sort columns allowed. Unchecking
            ' turns header clicks back into column selection.
            clickAction = HeaderClickAction.SortMulti
        Else
            clickAction = HeaderClickAction.Select
        End If

        Me.ultraComboSortInUC.DisplayLayout.Override.HeaderClickAction = clickAction
        Me.ultraDropDownSortInUC.DisplayLayout.Override.HeaderClickAction = clickAction
    End Sub

    Private Sub UltraCheckEditorSortInUC_EnableFiltering_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ultraCheckEditorSortInUC_EnableFiltering.CheckedChanged
        Dim filteringValue As DefaultableBoolean
        If Me.ultraCheckEditorSortInUC_EnableFiltering.Checked Then
            filteringValue = DefaultableBoolean.True
        Else
            ' Unchecking sets Default rather than False, which leaves filtering to the layout's
            ' default resolution.
            filteringValue = DefaultableBoolean.Default
        End If

        Me.ultraComboSortInUC.DisplayLayout.Override.AllowRowFiltering = filteringValue
        Me.ultraDropDownSortInUC.DisplayLayout.Override.AllowRowFiltering = filteringValue

    End Sub

    Private Sub UltraCheckEditorSortInUC_EnableColResizing_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ultraCheckEditorSortInUC_EnableColResizing.CheckedChanged
        Dim colResizing As AllowColSizing
        If Me.ultraCheckEditorSortInUC_EnableColResizing.Checked Then
            ' Free lets the user drag column edges. None stops resizing.
            colResizing = AllowColSizing.Free
        Else
            colResizing = AllowColSizing.None
        End If

        Me.ultraComboSortInUC.DisplayLayout.Override.AllowColSizing = colResizing
        Me.ultraDropDownSortInUC.DisplayLayout.Override.AllowColSizing = colResizing
    End Sub

#End Region

#Region " PrintingDocument "
    Private Sub UltraButton_ShowPrintDialog_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ultraButton_ShowPrintDialog.Click
        ' The grid is attached to the print document first and the document to the preview dialog
        ' second, so the preview renders the current contents of ultraGridPrintGrid.
        ultraGridPrintDocument1.Grid = ultraGridPrintGrid
        ultraPrintPreviewDialog1.Document = ultraGridPrintDocument1
        ultraPrintPreviewDialog1.ShowDialog(Me)
    End Sub
#End Region

End Class
End Namespace
