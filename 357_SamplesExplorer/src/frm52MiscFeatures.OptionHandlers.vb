' Connects the sample form's option controls to the grid's layout settings. Most handlers read a
' combo's text, parse it as the name of an enum member and assign it to a property on the grid's
' Override, layout or bands, so each combo's text must match a member name exactly. The
' double-click handlers write to a log list only while that sample is active, and two trackbar
' handlers wait for the formHasLoaded flag. The special row separator group keeps eight check
' editors in step with one flags value: CheckedChanged works out a new value, and
' SetSpecialRowSeparatorValue applies it to the grid and sets every box to match, using a re-entry
' flag.
Imports Infragistics.Win
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinDataSource
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinExplorerBar
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinListView
Imports Infragistics.Win.UltraWinTabbedMdi
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinTree

Namespace SamplesExplorer
Partial Public Class frm52MiscFeatures
    Inherits System.Windows.Forms.Form
    Implements ISamplesBase

#Region "AllowRowLayoutCellSpanSizing"

    Private Sub cmbColumnMovingAndSpanResizing_CellSpanSizing_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbColumnMovingAndSpanResizing_CellSpanSizing.ValueChanged
        ' Enum.Parse with this overload is case-sensitive and throws ArgumentException if the
        ' combo text is not a member name of GridBagLayoutAllowSpanSizing, so the combo's items
        ' must be those exact names.
        grid.DisplayLayout.Override.AllowRowLayoutCellSpanSizing = CType([Enum].Parse(GetType(Layout.GridBagLayoutAllowSpanSizing), Me.cmbColumnMovingAndSpanResizing_CellSpanSizing.Text), Layout.GridBagLayoutAllowSpanSizing)
    End Sub

#End Region 'AllowRowLayoutCellSpanSizing
#Region "AllowRowLayoutColMoving"

    Private Sub cmbColumnMovingAndSpanResizing_ColumnMoving_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbColumnMovingAndSpanResizing_ColumnMoving.ValueChanged
        grid.DisplayLayout.Override.AllowRowLayoutColMoving = CType([Enum].Parse(GetType(Layout.GridBagLayoutAllowMoving), Me.cmbColumnMovingAndSpanResizing_ColumnMoving.Text), Layout.GridBagLayoutAllowMoving)
    End Sub

#End Region 'AllowRowLayoutColMoving
#Region "AllowRowLayoutLabelSpanSizing"
    Private Sub cmbColumnMovingAndSpanResizing_LabelSpanSizing_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbColumnMovingAndSpanResizing_LabelSpanSizing.ValueChanged
        ' Uses the same span-sizing enum as cell span sizing, but sets the label side of the row
        ' layout.
        grid.DisplayLayout.Override.AllowRowLayoutLabelSpanSizing = CType([Enum].Parse(GetType(Layout.GridBagLayoutAllowSpanSizing), Me.cmbColumnMovingAndSpanResizing_LabelSpanSizing.Text), Layout.GridBagLayoutAllowSpanSizing)
    End Sub


#End Region 'AllowRowLayoutLabelSpanSizing

#Region "CellClickAction"

    Private Sub cmbEditAndSelectText_CellClickAction_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbEditAndSelectText_CellClickAction.ValueChanged
        grid.DisplayLayout.Override.CellClickAction = CType([Enum].Parse(GetType(UltraWinGrid.CellClickAction), Me.cmbEditAndSelectText_CellClickAction.Text), UltraWinGrid.CellClickAction)
    End Sub

#End Region 'CellClickAction

#Region "HeaderStyle"

    Private Sub cmbHeaderAndRowSelectorStyles_HeaderStyle_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbHeaderAndRowSelectorStyles_HeaderStyle.ValueChanged
        grid.DisplayLayout.Override.HeaderStyle = CType([Enum].Parse(GetType(HeaderStyle), Me.cmbHeaderAndRowSelectorStyles_HeaderStyle.Text), HeaderStyle)
    End Sub

#End Region 'HeaderStyle

#Region "RowSelectorStyle"

    Private Sub cmbHeaderAndRowSelectorStyles_RowSelectorStyle_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbHeaderAndRowSelectorStyles_RowSelectorStyle.ValueChanged
        ' Row selector style is parsed into the HeaderStyle enum, the same type the header style
        ' combo uses, so both combos can hold the same list of names.
        grid.DisplayLayout.Override.RowSelectorStyle = CType([Enum].Parse(GetType(HeaderStyle), cmbHeaderAndRowSelectorStyles_RowSelectorStyle.Text), HeaderStyle)
    End Sub

#End Region 'RowSelectorStyle

#Region "CaptionVisible"

    Private Sub cmbHideTheCaption_Value_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbHideTheCaption_Value.ValueChanged
        ' DefaultableBoolean has a Default member besides True and False, so the caption combo
        ' offers three choices, not two.
        grid.DisplayLayout.CaptionVisible = CType([Enum].Parse(GetType(DefaultableBoolean), Me.cmbHideTheCaption_Value.Text), DefaultableBoolean)
    End Sub

#End Region 'CaptionVisible

#Region "LogicalOp"

    Private Sub cmbLogicalOperator_LogicalOp_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbLogicalOperator_LogicalOp.ValueChanged
        ' Parsed once and applied to both bands so their column filters always combine conditions
        ' the same way; Bands(1) must exist or the indexer throws.
        Dim mySelectedLogicalOp As FilterLogicalOperator = CType([Enum].Parse(GetType(FilterLogicalOperator), Me.cmbLogicalOperator_LogicalOp.Text), FilterLogicalOperator)
        grid.DisplayLayout.Bands(0).ColumnFilters.LogicalOperator = mySelectedLogicalOp
        grid.DisplayLayout.Bands(1).ColumnFilters.LogicalOperator = mySelectedLogicalOp
    End Sub

#End Region 'LogicalOp

#Region "RowSelectorNumberStyle"

    Private Sub cmbRowNumbers_RowSelectorNumberStyle_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbRowNumbers_RowSelectorNumberStyle.ValueChanged
        grid.DisplayLayout.Override.RowSelectorNumberStyle = CType([Enum].Parse(GetType(RowSelectorNumberStyle), Me.cmbRowNumbers_RowSelectorNumberStyle.Text), RowSelectorNumberStyle)
    End Sub

#End Region 'RowSelectorNumberStyle

#Region "GroupByMode"

#Region "grid_AfterSortChange - Application-Specific Code"

    ''' <summary>
    ''' Runs after every sort change but acts only while the group-by sample is showing and band 0
    ''' has a sorted column. It reads the first sorted column's GroupByMode so the combo shows the
    ''' mode of the column just sorted or grouped.
    ''' </summary>
    Private Sub grid_AfterSortChange(ByVal sender As Object, ByVal e As BandEventArgs) Handles grid.AfterSortChange
        If Me.IsSampleGroupByBreakBehavior AndAlso grid.DisplayLayout.Bands(0).SortedColumns.Count > 0 Then
            Dim strOrient As String = grid.DisplayLayout.Bands(0).SortedColumns(0).GroupByMode.ToString()

            'Sets the appropriate dropdown effect (for that column) for the dropdown 
            Dim row As UltraGridRow
            ' Finds the combo row whose first cell text equals the mode's name and selects it; if
            ' no row matches, the combo's selection stays as it was.
            For Each row In cmbGroupByBreakBehavior_GroupByMode.Rows
                If row.Cells(0).Text = strOrient Then
                    cmbGroupByBreakBehavior_GroupByMode.SelectedRow = row
                    Exit For
                End If
            Next
        End If
    End Sub

#End Region 'grid_AfterSortChange - Application-Specific Code

    Private Sub cmbGroupByBreakBehavior_GroupByMode_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbGroupByBreakBehavior_GroupByMode.ValueChanged
        ' GroupByMode is a per-column setting, so it can only go on the first sorted column of
        ' band 0; with no sorted column the choice is ignored until one exists.
        If grid.DisplayLayout.Bands(0).SortedColumns.Count > 0 Then
            grid.DisplayLayout.Bands(0).SortedColumns(0).GroupByMode = CType([Enum].Parse(GetType(GroupByMode), cmbGroupByBreakBehavior_GroupByMode.Text), GroupByMode)
        End If
    End Sub

#End Region 'GroupByMode

#Region "GroupByRowExpansionStyle"

    Private Sub cmbGroupByRowExpansionOptions_ExpansionStyle_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbGroupByRowExpansionOptions_ExpansionStyle.ValueChanged
        grid.DisplayLayout.Override.GroupByRowExpansionStyle = CType([Enum].Parse(GetType(GroupByRowExpansionStyle), cmbGroupByRowExpansionOptions_ExpansionStyle.Text), GroupByRowExpansionStyle)
    End Sub

#End Region 'GroupByRowExpansionStyle

#Region "GroupByRowInitialExpansionState"

    Private Sub cmbGroupByRowExpansionOptions_InitialExpansionState_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbGroupByRowExpansionOptions_InitialExpansionState.ValueChanged
        grid.DisplayLayout.Override.GroupByRowInitialExpansionState = CType([Enum].Parse(GetType(GroupByRowInitialExpansionState), cmbGroupByRowExpansionOptions_InitialExpansionState.Text), GroupByRowInitialExpansionState)
    End Sub

#End Region 'GroupByRowInitialExpansionState

#Region "Double Click Events"
#Region "grid_DoubleClickCell"

    Private Sub grid_DoubleClickCell(ByVal sender As Object, ByVal e As DoubleClickCellEventArgs) Handles grid.DoubleClickCell
        If Me.IsSampleDoubleClickEvents Then
            ' The resource is a format string that takes the double-clicked cell's text as its
            ' only argument.
            Dim s As String = String.Format(My.Resources.Frm52MiscFeatures_DoubleClickCell, e.Cell.Text)
            lstDoubleClickEvents_Log.Items.Add(s)
            ' Selecting the last index makes the newest entry the selected one in the log after
            ' every add.
            lstDoubleClickEvents_Log.SelectedIndex = lstDoubleClickEvents_Log.Items.Count - 1
        End If
    End Sub

#End Region 'grid_DoubleClickCell

#Region "grid_DoubleClickHeader"

    Private Sub grid_DoubleClickHeader(ByVal sender As Object, ByVal e As DoubleClickHeaderEventArgs) Handles grid.DoubleClickHeader
        If Me.IsSampleDoubleClickEvents Then
            Dim s As String = String.Format(My.Resources.Frm52MiscFeatures_DoubleClickHeader, e.Header.Caption)
            lstDoubleClickEvents_Log.Items.Add(s)
            lstDoubleClickEvents_Log.SelectedIndex = lstDoubleClickEvents_Log.Items.Count - 1
        End If
    End Sub

#End Region 'grid_DoubleClickHeader

#Region "grid_DoubleClickRow"

    Private Sub grid_DoubleClickRow(ByVal sender As Object, ByVal e As DoubleClickRowEventArgs) Handles grid.DoubleClickRow
        If Me.IsSampleDoubleClickEvents Then
            ' Logs the row's index within its collection and which area of the row was
            ' double-clicked, as formatted by the resource string.
            Dim s As String = String.Format(My.Resources.Frm52MiscFeatures_DoubleClickRow, e.Row.Index, e.RowArea.ToString())
            lstDoubleClickEvents_Log.Items.Add(s)
            lstDoubleClickEvents_Log.SelectedIndex = lstDoubleClickEvents_Log.Items.Count - 1
        End If
    End Sub

#End Region 'grid_DoubleClickRow

#End Region 'Double Click Events

#Region "Indentation Options"

#Region "GroupByRowExpansionIndicator"

    Private Sub tabControl_SelectedTabChanged(ByVal sender As Object, ByVal e As SelectedTabChangedEventArgs) Handles tabControl.SelectedTabChanged
        ' reinitialize this tab since some of the settings get screwed up when leaving and you come back.
        Me.Init()
    End Sub

#End Region 'GroupByRowExpansionIndicator

#Region "IndentationGroupByRowExpansionIndicator"

    Private Sub trkIndentationOptions_ExpIndicator_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles trkIndentationOptions_ExpIndicator.ValueChanged
        ' Value changes that come in before formHasLoaded is set are dropped, so the grid's
        ' indentation is only changed once the form has finished loading.
        If Me.formHasLoaded Then
            Dim indicatorWidth As Integer = Me.trkIndentationOptions_ExpIndicator.Value
            grid.DisplayLayout.Bands(0).IndentationGroupByRowExpansionIndicator = indicatorWidth
            ' The same width goes to both bands so their group-by rows line up.
            grid.DisplayLayout.Bands(1).IndentationGroupByRowExpansionIndicator = indicatorWidth
        End If
    End Sub
#End Region ' IndentationGroupByRowExpansionIndicator

#Region "IndentationGroupByRow"

    Private Sub trkIndentationOptions_GrpByRow_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles trkIndentationOptions_GrpByRow.ValueChanged
        If Me.formHasLoaded Then
            Dim indent As Integer = Me.trkIndentationOptions_GrpByRow.Value
            grid.DisplayLayout.Bands(0).IndentationGroupByRow = indent
            grid.DisplayLayout.Bands(1).IndentationGroupByRow = indent
        End If
    End Sub

#End Region ' IndentationGroupByRow

#End Region 'Indentation Options

#Region "RowSelectorWidth"

    Private Sub trkRowNumbers_RowSelectorWidth_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles trkRowNumbers_RowSelectorWidth.ValueChanged
        ' Unlike the indentation trackbars, this one has no formHasLoaded check and applies its
        ' value to the grid at once.
        grid.DisplayLayout.Override.RowSelectorWidth = trkRowNumbers_RowSelectorWidth.Value
    End Sub

#End Region 'RowSelectorWidth

#Region "AutoFitStyle"

    Private Sub CmbAutoFitStyle_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbAutoFitStyle.ValueChanged
        ' The old style is read before the new one is assigned so the switch away from
        ' ResizeAllColumns can be detected below.
        Dim previousStyle As AutoFitStyle = grid.DisplayLayout.AutoFitStyle

        Dim currentStyle As AutoFitStyle = DirectCast([Enum].Parse(GetType(AutoFitStyle), Me.cmbAutoFitStyle.Text), AutoFitStyle)
        Me.grid.DisplayLayout.AutoFitStyle = currentStyle

        ' We detect the case we are switching from ResizeAllColumns to something else
        If (AutoFitStyle.ResizeAllColumns = previousStyle) And (AutoFitStyle.ResizeAllColumns <> currentStyle) Then
            ' Here we want to reset the width of all the grid's columns
            Dim band As UltraGridBand
            ' Every column of every band is reset, since ResizeAllColumns may have changed widths
            ' across all bands; other switches leave column widths alone.
            For Each band In grid.DisplayLayout.Bands
                Dim column As UltraGridColumn
                For Each column In band.Columns
                    column.ResetWidth()
                Next
            Next
        End If
    End Sub

#End Region 'AutoFitStyle

    ''' <summary>
    ''' Returns the eight separator check editors in a fixed order; GetSpecialRowSeparator walks
    ''' them in this order, and every loop casts each element to UltraCheckEditor.
    ''' </summary>
    Private Function GetSeparatorCheckEditors() As Object()
        Return New Object() {Me.ultraCheckEditorSpecialRowSeparator_All, Me.ultraCheckEditorSpecialRowSeparator_Default, Me.ultraCheckEditorSpecialRowSeparator_FilterRow, Me.ultraCheckEditorSpecialRowSeparator_FixedRows, Me.ultraCheckEditorSpecialRowSeparator_Headers, Me.ultraCheckEditorSpecialRowSeparator_None, Me.ultraCheckEditorSpecialRowSeparator_SummaryRow, Me.ultraCheckEditorSpecialRowSeparator_TemplateAddRow}
    End Function 'GetSeparatorCheckEditors


    ''' <summary>
    ''' Applies a separator value to the grid and then makes the eight check boxes show it. Setting
    ''' Checked below raises CheckedChanged, which calls back into this method; the flag makes those
    ''' nested calls return at once so the boxes are not worked out again halfway through an update.
    ''' </summary>
    Private Sub SetSpecialRowSeparatorValue(ByVal val As SpecialRowSeparator)
        If Me.inSetSpecialRowSeparatorValue Then
            Return
        End If 'end if

        Me.inSetSpecialRowSeparatorValue = True

        Me.grid.DisplayLayout.Override.SpecialRowSeparator = val

        ' Int32.MaxValue - 1 is the All box's value; CheckedChanged and the All branch below
        ' compare against it. Tags are assigned on every call, before any loop reads them.
        Me.ultraCheckEditorSpecialRowSeparator_All.Tag = CType(Int32.MaxValue - 1, SpecialRowSeparator)
        Me.ultraCheckEditorSpecialRowSeparator_Default.Tag = SpecialRowSeparator.Default
        Me.ultraCheckEditorSpecialRowSeparator_FilterRow.Tag = SpecialRowSeparator.FilterRow
        Me.ultraCheckEditorSpecialRowSeparator_FixedRows.Tag = SpecialRowSeparator.FixedRows
        Me.ultraCheckEditorSpecialRowSeparator_Headers.Tag = SpecialRowSeparator.Headers
        Me.ultraCheckEditorSpecialRowSeparator_None.Tag = SpecialRowSeparator.None
        Me.ultraCheckEditorSpecialRowSeparator_SummaryRow.Tag = SpecialRowSeparator.SummaryRow
        Me.ultraCheckEditorSpecialRowSeparator_TemplateAddRow.Tag = SpecialRowSeparator.TemplateAddRow

        Dim checkEditors As Object() = Me.GetSeparatorCheckEditors()
        Dim chk As UltraCheckEditor

        ' Every box is cleared first so that only the boxes chosen below end up checked.
        For Each chk In checkEditors
            chk.Checked = False
        Next 'chk

        ' Zero checks only None, the Default value checks only Default, and the All value checks
        ' every box except Default and None.
        If val = 0 Then
            Me.ultraCheckEditorSpecialRowSeparator_None.Checked = True
        ElseIf (SpecialRowSeparator.Default = val) Then
            Me.ultraCheckEditorSpecialRowSeparator_Default.Checked = True
        ElseIf (Int32.MaxValue - 1 = val) Then
            For Each chk In checkEditors
                chk.Checked = True
                ' Default and None are cleared on each pass, so after the loop they are off while
                ' every other box is on.
                Me.ultraCheckEditorSpecialRowSeparator_Default.Checked = False
                Me.ultraCheckEditorSpecialRowSeparator_None.Checked = False
            Next 'chk
        Else
            ' figure out which of the rows should be checked
            For Each chk In checkEditors
                ' A box is checked when all of its tag's bits are present in val. Example: for val
                ' = FilterRow Or Headers, FilterRow gives FilterRow And val = FilterRow and is
                ' checked, SummaryRow gives 0 and is not. The All tag And val gives val, not the
                ' tag, so All stays unchecked.
                Dim sep As SpecialRowSeparator = DirectCast(chk.Tag, SpecialRowSeparator)
                chk.Checked = (sep = (sep And val))
            Next 'chk
            ' also make sure that the default and none items are not checked.
            Me.ultraCheckEditorSpecialRowSeparator_Default.Checked = False
            Me.ultraCheckEditorSpecialRowSeparator_None.Checked = False
        End If

        Me.inSetSpecialRowSeparatorValue = False

    End Sub 'SetSpecialRowSeparatorValue


    ''' <summary>
    ''' Builds the flags value from the boxes in array order: a checked box ORs in its tag and an
    ''' unchecked box clears its tag's bits. A later unchecked box therefore removes any bits it
    ''' shares with an earlier checked one. Only the CheckedChanged handler calls this, for boxes
    ''' other than None, Default and All.
    ''' </summary>
    Private Function GetSpecialRowSeparator() As SpecialRowSeparator
        Dim separator As SpecialRowSeparator = 0
        For Each chk As UltraCheckEditor In Me.GetSeparatorCheckEditors()
            If chk.Checked Then
                separator = separator Or CType(chk.Tag, SpecialRowSeparator)
            Else
                separator = separator And Not CType(chk.Tag, SpecialRowSeparator)
            End If 'end if
        Next 'chk
        Return separator
    End Function 'GetSpecialRowSeparator


    ''' <summary>
    ''' Shared by all eight separator boxes; it reads the clicked box's Tag, which
    ''' SetSpecialRowSeparatorValue assigns.
    ''' </summary>
    Private Sub UltraCheckEditorSpecialRowSeparator_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ultraCheckEditorSpecialRowSeparator_Default.CheckedChanged, ultraCheckEditorSpecialRowSeparator_None.CheckedChanged, ultraCheckEditorSpecialRowSeparator_FilterRow.CheckedChanged, ultraCheckEditorSpecialRowSeparator_Headers.CheckedChanged, ultraCheckEditorSpecialRowSeparator_TemplateAddRow.CheckedChanged, ultraCheckEditorSpecialRowSeparator_SummaryRow.CheckedChanged, ultraCheckEditorSpecialRowSeparator_FixedRows.CheckedChanged, ultraCheckEditorSpecialRowSeparator_All.CheckedChanged

        Dim chk As UltraCheckEditor = CType(sender, UltraCheckEditor)
        Dim symbolToCheck As SpecialRowSeparator = DirectCast(chk.Tag, SpecialRowSeparator)

        Dim value As SpecialRowSeparator

        ' The three special boxes each map straight to a value: None checked gives 0 and unchecked
        ' gives Default; Default checked gives Default and unchecked gives 0; All checked gives
        ' its own value and unchecked gives 0.
        If (symbolToCheck = 0) Then
            If chk.Checked Then
                value = 0
            Else
                value = SpecialRowSeparator.Default
            End If 'end if
        ElseIf (SpecialRowSeparator.Default = symbolToCheck) Then
            If chk.Checked Then
                value = SpecialRowSeparator.Default
            Else
                value = 0
            End If 'end if
        ElseIf (Int32.MaxValue - 1 = symbolToCheck) Then
            If chk.Checked Then
                value = CType(Int32.MaxValue - 1, SpecialRowSeparator)
            Else
                value = 0
            End If 'end if
        Else
            ' Any other box means a combination, so the value is rebuilt from the checked state of
            ' every box.
            value = Me.GetSpecialRowSeparator()
        End If 'end if


        ' Each CheckedChanged raised while the boxes are set inside this call comes back into this
        ' handler, and its call to SetSpecialRowSeparatorValue returns early because of the
        ' re-entry flag.
        Me.SetSpecialRowSeparatorValue(value)
    End Sub 'UltraCheckEditorSpecialRowSeparator_CheckedChanged

#Region "CreateAppearancePicker"

    ''' <summary>
    ''' At most one appearance picker is kept: an open one is closed and disposed before a new
    ''' instance replaces it in appearancePickerForm.
    ''' </summary>
    Private Sub CreateAppearancePicker()

        ' Here we check to see if the appearance editor has already
        ' been opened and if so, close it.
        '
        If Not (Me.appearancePickerForm Is Nothing) Then
            Me.appearancePickerForm.Close()
            Me.appearancePickerForm.Dispose()
        End If

        Me.appearancePickerForm = New frmAppearancePicker

    End Sub

#End Region 'CreateAppearancePicker

    Private Sub UltraButtonSeparatorAppearance_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ultraButtonSeparatorAppearance.Click

        Me.CreateAppearancePicker()

        ' The picker gets the grid's special row separator appearance object together with a
        ' caption from the resources.
        Me.appearancePickerForm.ShowMe(grid.DisplayLayout.Override.SpecialRowSeparatorAppearance, My.Resources.Frm52MiscFeatures_SpecialRowSeparatorAppearance)

    End Sub 'UltraButtonSeparatorAppearance_Click

    Private Sub UltraNumericEditorSeparatorHeight_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ultraNumericEditorSeparatorHeight.ValueChanged
        ' The numeric editor's value comes back as Object, so it is converted before it can be
        ' used as a height.
        Dim value As Object = Me.ultraNumericEditorSeparatorHeight.Value
        Dim height As Integer
        Try
            height = Convert.ToInt32(value)
        Catch ex As Exception
            ' If conversion throws, -1 is used and also written back into the editor so the editor
            ' and the grid show the same height.
            height = -1
            Me.ultraNumericEditorSeparatorHeight.Value = height
        End Try
        Me.grid.DisplayLayout.Override.SpecialRowSeparatorHeight = height
    End Sub 'UltraNumericEditorSeparatorHeight_ValueChanged

    Private Sub CmbSpecialRowSeparatorBorderStyle_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbSpecialRowSeparatorBorderStyle.ValueChanged
        ' The local has the same name as its enum type; the parsed border style applies only to
        ' special row separators.
        Dim UIElementBorderStyle As UIElementBorderStyle = DirectCast([Enum].Parse(GetType(UIElementBorderStyle), Me.cmbSpecialRowSeparatorBorderStyle.Text), UIElementBorderStyle)
        grid.DisplayLayout.Override.BorderStyleSpecialRowSeparator = UIElementBorderStyle
    End Sub
End Class
End Namespace
