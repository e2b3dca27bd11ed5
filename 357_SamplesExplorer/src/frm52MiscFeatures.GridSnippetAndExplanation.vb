' Sets up a grid demonstration for whichever sample tab is picked, keyed by the tab's Key string.
' InitGrid first restores the grid from the layout stored at index 0 and then applies only the
' settings for that key, often reading the current value of that tab's combo box, check box or
' track bar. InitCodeSnippet and InitExplanation use the same key strings to fill the code-snippet
' and explanation labels, so a key must be spelled identically in all three. An unmatched key
' leaves the grid at the restored baseline and both labels empty. The event handlers re-apply a
' single setting when its control changes, without another reset.
#Region " Imports "

Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinEditors
Imports Layout = Infragistics.Win.Layout

#End Region ' Imports

Namespace SamplesExplorer

    Partial Public Class frm52MiscFeatures
        Inherits System.Windows.Forms.Form
        Implements ISamplesBase

#Region " Methods "

        ''' <summary>
        ''' Each call loads every property category from the stored layout, which undoes whatever an
        ''' earlier tab's case set, so each case starts from the same baseline; grid.Layouts must
        ''' therefore hold at least one layout before this runs.
        ''' </summary>
        Private Sub InitGrid(ByVal tabKey As String)

            ' Reset back to original layout - via copy of layout
            grid.DisplayLayout.Load(grid.Layouts(0).Clone(), PropertyCategories.All)

            ' Enable sample-specific settings
            Select Case tabKey

                Case "doubleClickEvents"

                    ' Row selectors are turned on so the row selector area exists, which is the
                    ' area the snippet shown for this tab tests in DoubleClickRow.
                    Me.grid.DisplayLayout.Override.RowSelectors = DefaultableBoolean.True
                    Me.grid.DisplayLayout.Override.CellSpacing = 5
                    Me.grid.DisplayLayout.Override.HeaderClickAction = HeaderClickAction.Select

                Case "groupByBreakBehavior"

                    ' The mask shows the date plus a 12-hour time with an AM/PM designator, so
                    ' rows with the same day but different times are visibly distinct in their
                    ' group-by rows.
                    Me.grid.DisplayLayout.Bands(0).Columns("firstContact").MaskInput = "mm/dd/yyyy hh:mm:ss tt"

                    ' The arguments are the column key, descending = False and groupBy = True, so
                    ' rows are grouped by firstContact in ascending order rather than only sorted.
                    Me.grid.DisplayLayout.Bands(0).SortedColumns.Add("firstContact", False, True)

                Case "wrapHeaderText"

                    ' Set the header of the first column
                    Me.grid.DisplayLayout.Bands(0).Columns(0).Header.Caption = My.Resources.Frm52MiscFeatures_CustomIdentifier
                    ' A narrow 80-pixel width with the longer caption makes the effect of the wrap
                    ' setting visible.
                    Me.grid.DisplayLayout.Bands(0).Columns(0).Width = 80

                    ' Wrap the headers
                    Me.grid.DisplayLayout.Override.WrapHeaderText = IIf(Me.chkWrapHeaderText_Wrapped.Checked, DefaultableBoolean.True, DefaultableBoolean.False)

                Case "buttonStyleProperty"

                    Me.grid.DisplayLayout.Bands(0).Columns("fname").Style = ColumnStyle.Button

                    ' The 'fname' column always shows its button, whereas the 'lname' column
                    ' only shows its button when the mouse is over the cell.
                    '
                    Me.grid.DisplayLayout.Bands(0).Columns("fname").ButtonDisplayStyle = UltraWinGrid.ButtonDisplayStyle.Always
                    ' Setting lname to EditButton gives it an editable cell with a button, in
                    ' contrast to fname's button-only cell.
                    Me.grid.DisplayLayout.Bands(0).Columns("lname").Style = ColumnStyle.EditButton
                    Me.grid.DisplayLayout.Bands(0).Columns("lname").ButtonDisplayStyle = UltraWinGrid.ButtonDisplayStyle.OnMouseEnter

                    ' Set the default styles
                    Me.grid.DisplayLayout.Override.ButtonStyle = [Enum].Parse(GetType(UIElementButtonStyle), Me.cmbButtonStyleProperty_Styles.Text)

                    ' Showing the add-new box adds more buttons to the grid, so the chosen
                    ' ButtonStyle is shown on them as well as on the cells.
                    Me.grid.DisplayLayout.AddNewBox.Hidden = False

                Case "indentationOptions"


                    ' Set the rows to be sorted (so that grouping arrows show up on the far left)
                    grid.DisplayLayout.Bands(0).SortedColumns.Add("firstContact", False, True)
                    ' Adding a second group-by column nests the fname groups inside each
                    ' firstContact group, giving two levels of indentation to compare.
                    grid.DisplayLayout.Bands(0).SortedColumns.Add("fname", False, True)

                    ' Expand the grid
                    grid.Rows.ExpandAll(False)

                ' Filtering is enabled and the operator comes from the combo, so changing the
                ' combo decides whether several column filters must all match or any one match.
                Case "logicalOperator"

                    ' Cause the filter cells to be enabled
                    Me.grid.DisplayLayout.Override.AllowRowFiltering = DefaultableBoolean.True

                    ' Always show the filter cells.
                    Me.grid.DisplayLayout.Override.RowFilterMode = RowFilterMode.AllRowsInBand

                    ' Set the filters to be logically OR'ed together by default or the 
                    ' user can select the operator to use via a combo box.
                    Me.grid.DisplayLayout.Bands(0).ColumnFilters.LogicalOperator = [Enum].Parse(GetType(FilterLogicalOperator), Me.cmbLogicalOperator_LogicalOp.Text)
                    ' Bands(1) must exist or this line throws; both bands get the same operator so
                    ' filters behave alike in parent and child rows.
                    Me.grid.DisplayLayout.Bands(1).ColumnFilters.LogicalOperator = [Enum].Parse(GetType(FilterLogicalOperator), Me.cmbLogicalOperator_LogicalOp.Text)

                Case "headerAndRowSelectorStyles"

                    ' Enable row selectors
                    Me.grid.DisplayLayout.Override.RowSelectors = DefaultableBoolean.True

                    ' Set the styles
                    Me.grid.DisplayLayout.Override.HeaderStyle = [Enum].Parse(GetType(HeaderStyle), Me.cmbHeaderAndRowSelectorStyles_HeaderStyle.Text)
                    ' Both values are parsed into the HeaderStyle enum, so each combo's text must
                    ' be a HeaderStyle member name.
                    Me.grid.DisplayLayout.Override.RowSelectorStyle = [Enum].Parse(GetType(HeaderStyle), Me.cmbHeaderAndRowSelectorStyles_RowSelectorStyle.Text)

                Case "expansionOptions"

                    ' Both group-by settings are read from combos; either combo's text must name a
                    ' member of its enum or the parse throws.
                    Me.grid.DisplayLayout.Override.GroupByRowExpansionStyle = [Enum].Parse(GetType(GroupByRowExpansionStyle), cmbGroupByRowExpansionOptions_ExpansionStyle.Text)
                    Me.grid.DisplayLayout.Override.GroupByRowInitialExpansionState = [Enum].Parse(GetType(GroupByRowInitialExpansionState), cmbGroupByRowExpansionOptions_InitialExpansionState.Text)

                ' Setting Text gives the grid a caption to hide, and bolding it makes its
                ' visibility easy to see.
                Case "hideTheCaption"

                    ' Set the grid's Text property which results in a caption being shown.
                    grid.Text = My.Resources.Frm52MiscFeatures_HideTheCaption

                    ' Set the caption appearance to Bold
                    grid.DisplayLayout.CaptionAppearance.FontData.Bold = DefaultableBoolean.True

                    ' Set the caption's visibility value
                    grid.DisplayLayout.CaptionVisible = [Enum].Parse(GetType(DefaultableBoolean), cmbHideTheCaption_Value.Text)

                Case "rowNumbers"

                    Me.grid.DisplayLayout.Override.RowSelectors = DefaultableBoolean.True
                    ' Row selectors must be on for numbers to appear; the number style is parsed
                    ' from the combo.
                    Me.grid.DisplayLayout.Override.RowSelectorNumberStyle = [Enum].Parse(GetType(RowSelectorNumberStyle), Me.cmbRowNumbers_RowSelectorNumberStyle.Text)
                    ' The track bar's integer value is used directly as the selector width, so its
                    ' range bounds how wide the selectors can get.
                    Me.grid.DisplayLayout.Override.RowSelectorWidth = Me.trkRowNumbers_RowSelectorWidth.Value

                    ' Enable filtering
                    Me.grid.DisplayLayout.Override.AllowRowFiltering = DefaultableBoolean.True

                ' UseRowLayout must be set before the column origin below, because OriginX is a
                ' row-layout position and moving or span-sizing only applies in row-layout mode.
                Case "columnMovingAndSpanResizing"

                    ' Enable the useage of the row layout
                    Me.grid.DisplayLayout.Bands(0).UseRowLayout = True

                    ' OriginX = 1 puts firstContact in the second cell column of the row layout
                    ' (origins count from 0), so the layout starts out rearranged.
                    Me.grid.DisplayLayout.Bands(0).Columns("firstContact").RowLayoutColumnInfo.OriginX = 1

                    ' Allow columns to be moved
                    Me.grid.DisplayLayout.Override.AllowRowLayoutColMoving = [Enum].Parse(GetType(Layout.GridBagLayoutAllowMoving), Me.cmbColumnMovingAndSpanResizing_ColumnMoving.Text)

                    ' Allow sizing of cells
                    Me.grid.DisplayLayout.Override.AllowRowLayoutCellSpanSizing = [Enum].Parse(GetType(Layout.GridBagLayoutAllowSpanSizing), Me.cmbColumnMovingAndSpanResizing_CellSpanSizing.Text)

                    ' Allow sizing of labels
                    Me.grid.DisplayLayout.Override.AllowRowLayoutLabelSpanSizing = [Enum].Parse(GetType(Layout.GridBagLayoutAllowSpanSizing), Me.cmbColumnMovingAndSpanResizing_LabelSpanSizing.Text)

                ' The click action comes from the combo; the parse throws if its text is not a
                ' CellClickAction member.
                Case "editAndSelectText"

                    ' Set the desired CellClickAction here
                    Me.grid.DisplayLayout.Override.CellClickAction = [Enum].Parse(GetType(CellClickAction), Me.cmbEditAndSelectText_CellClickAction.Text)


                Case "AutoFit_ExtendLastColumn"

                    ' Applies the default AutoFitStyle of sizing the last column to fill the extra space
                    Me.CmbAutoFitStyle_ValueChanged(Nothing, Nothing)

                ' Filter row, summaries, fixed add-row and fixed rows are all turned on so every
                ' kind of special row exists and the separator setting has something to draw
                ' between.
                Case "SpecialRowSeparator"

                    ' Enable FilteringUI so special rows show up
                    Me.grid.DisplayLayout.Override.FilterUIType = FilterUIType.FilterRow

                    ' Enable summaries
                    Me.grid.DisplayLayout.Override.AllowRowSummaries = AllowRowSummaries.BasedOnDataType

                    ' Enabled fixed add-row
                    Me.grid.DisplayLayout.Override.AllowAddNew = AllowAddNew.FixedAddRowOnBottom

                    ' Enabled RowSelectors so they show up as well on all the special rows
                    Me.grid.DisplayLayout.Override.RowSelectors = DefaultableBoolean.True

                    ' Two rows are needed for the two indexes below, and any existing fixed row
                    ' skips the step so repeat calls do not add the same rows again; with fewer
                    ' than two rows no data rows are fixed.
                    If (Me.grid.Rows.Count >= 2 AndAlso Me.grid.Rows.FixedRows.Count = 0) Then
                        ' Set 2 rows to Fixed so the filter and summary row shows up as well
                        Me.grid.Rows.FixedRows.Add(Me.grid.Rows(0))
                        Me.grid.Rows.FixedRows.Add(Me.grid.Rows(1))
                    End If

                    ' Set the special row separator appearance
                    Me.specialRowSeparatorAppearance.BackColor = Color.Maroon
                    ' The appearance held in the field is changed in place and then assigned, so
                    ' the override uses that same object with the maroon back color.
                    Me.grid.DisplayLayout.Override.SpecialRowSeparatorAppearance = Me.specialRowSeparatorAppearance

                    ' Set the currently selected special row separator
                    Me.SetSpecialRowSeparatorValue(Me.GetSpecialRowSeparator())

            End Select
        End Sub

        ''' <summary>
        ''' Fills the snippet label with fixed sample code for the tab; the text does not reflect
        ''' the grid's live settings, and an unknown key leaves the label empty.
        ''' </summary>
        Private Sub InitCodeSnippet(ByVal tabKey As String)

            Dim snippet As String = ""
            Select Case tabKey
                Case "doubleClickEvents"
                    ' Lines are joined with Environment.NewLine here and vbCrLf in the other
                    ' cases; both give CR+LF line breaks on Windows.
                    snippet = "Sub grid_DoubleClickRow(ByVal sender As Object, ByVal e As DoubleClickRowEventArgs) Handles grid.DoubleClickRow" + Environment.NewLine _
                            + "    If e.RowArea = RowArea.RowSelectorArea Then" + Environment.NewLine _
                            + "       OpenMyRowEditDialog(e.Row)" + Environment.NewLine _
                            + "    End If" + Environment.NewLine _
                            + "End Sub"
                Case "groupByBreakBehavior"
                    ' Doubled quotes inside the literal produce single quote marks in the
                    ' displayed code.
                    snippet = "grid.DisplayLayout.Bands(0).Columns( ""SomeDate"" ).GroupByMode = GroupByMode.OutlookDate"
                Case "wrapHeaderText"
                    snippet = "grid.DisplayLayout.Override.WrapHeaderText = DefaultableBoolean.True"
                Case "buttonStyleProperty"
                    snippet = "grid.DisplayLayout.Override.ButtonStyle = UIElementButtonStyle.WindowsXPCommandButton"
                Case "indentationOptions"
                    snippet = "grid.DisplayLayout.Bands(0).IndentationGroupByRowExpansionIndicator = 8" & vbCrLf & _
                            "grid.DisplayLayout.Bands(0).IndentationGroupByRow = 12"
                Case "logicalOperator"
                    snippet = "grid.DisplayLayout.Override.AllowRowFiltering = DefaultableBoolean.True" & vbCrLf & _
                            "grid.DisplayLayout.Bands(0).ColumnFilters.LogicalOperator = FilterLogicalOperator.Or"
                Case "headerAndRowSelectorStyles"
                    snippet = "grid.DisplayLayout.Override.HeaderStyle = HeaderStyle.WindowsXPCommand" & vbCrLf & _
                            "grid.DisplayLayout.Override.RowSelectorStyle = HeaderStyle.XPThemed"
                Case "expansionOptions"
                    snippet = "grid.DisplayLayout.Override.GroupByRowExpansionStyle = GroupByRowExpansionStyle.DoubleClick" & vbCrLf & _
                            "grid.DisplayLayout.Override.GroupByRowInitialExpansionState = GroupByRowInitialExpansionState.Expanded"
                Case "hideTheCaption"
                    snippet = "grid.DisplayLayout.CaptionVisible = DefaultableBoolean.False"
                Case "rowNumbers"
                    snippet = "grid.DisplayLayout.Override.RowSelectorNumberStyle = RowSelectorNumberStyle.VisibleIndex" & vbCrLf & _
                            "grid.DisplayLayout.Override.RowSelectorWidth = 30"
                Case "columnMovingAndSpanResizing"
                    ' The "..." line stands in for unrelated code between the Imports statement
                    ' and the property settings in the displayed example.
                    snippet = "Imports Infragistics.Win.Layout" & vbCrLf & _
                            "..." & vbCrLf & _
                            "grid.DisplayLayout.Override.AllowRowLayoutCellSpanSizing = GridBagLayoutAllowSpanSizing.AllowAll" & vbCrLf & _
                            "grid.DisplayLayout.Override.AllowRowLayoutColMoving = GridBagLayoutAllowMoving.AllowOriginYChange" & vbCrLf & _
                            "grid.DisplayLayout.Override.AllowRowLayoutLabelSpanSizing = GridBagLayoutAllowSpanSizing.AllowSpanXChange"

                Case "editAndSelectText"
                    snippet = "grid.DisplayLayout.Override.CellClickAction = CellClickAction.EditAndSelectText"

                Case "AutoFit_ExtendLastColumn"
                    snippet = "grid.DisplayLayout.AutoFitStyle = AutoFitStyle.ExtendLastColumn"

                Case "SpecialRowSeparator"
                    snippet = "grid.DisplayLayout.Override.SpecialRowSeparator = SpecialRowSeparator.All"

            End Select

            Me.lblCodeSnippet.Text = snippet

        End Sub

        ''' <summary>
        ''' Chooses a localized resource string for the tab key; an unknown key leaves the
        ''' explanation label empty.
        ''' </summary>
        Private Sub InitExplanation(ByVal tabKey As String)
            Dim explanation As String = ""
            Select Case tabKey
                Case "doubleClickEvents"
                    explanation = My.Resources.Frm52MiscFeatures_DoubleClickEvents
                Case "groupByBreakBehavior"
                    explanation = My.Resources.Frm52MiscFeatures_GroupByBreakBehavior
                Case "wrapHeaderText"
                    explanation = My.Resources.Frm52MiscFeatures_WrapHeaderText
                Case "buttonStyleProperty"
                    explanation = My.Resources.Frm52MiscFeatures_ButtonStyleProperty
                Case "indentationOptions"
                    explanation = My.Resources.Frm52MiscFeatures_IndentationOptions
                Case "logicalOperator"
                    explanation = My.Resources.Frm52MiscFeatures_LogicalOperator
                Case "headerAndRowSelectorStyles"
                    explanation = My.Resources.Frm52MiscFeatures_SelectorStyles
                Case "expansionOptions"
                    explanation = My.Resources.Frm52MiscFeatures_ExpansionOptions
                Case "hideTheCaption"
                    explanation = My.Resources.Frm52MiscFeatures_HideCaptionDesc
                Case "rowNumbers"
                    explanation = My.Resources.Frm52MiscFeatures_RowNumbers
                Case "columnMovingAndSpanResizing"
                    explanation = My.Resources.Frm52MiscFeatures_ColumnSpanResize
                Case "editAndSelectText"
                    explanation = My.Resources.Frm52MiscFeatures_EditSelectText
                Case "AutoFit_ExtendLastColumn"
                    explanation = My.Resources.Frm52MiscFeatures_AutoFitExtend
                Case "SpecialRowSeparator"
                    explanation = My.Resources.Frm52MiscFeatures_SpecialRowSeparator
            End Select
            Me.lblExplanation.Text = explanation
        End Sub

#End Region ' Methods

#Region " Properties "

#Region " Specific to Sample "

        ''' <summary>
        ''' SelectedTab is checked for Nothing before Key is read, so the property is False when no
        ''' tab is selected instead of throwing.
        ''' </summary>
        Private ReadOnly Property IsSampleDoubleClickEvents() As Boolean
            Get
                Return Me.tabControl.SelectedTab IsNot Nothing AndAlso Me.tabControl.SelectedTab.Key = "doubleClickEvents"
            End Get
        End Property

        ''' <summary>
        ''' Uses the same null-then-key check as the property above, for the group-by tab.
        ''' </summary>
        Private ReadOnly Property IsSampleGroupByBreakBehavior() As Boolean
            Get
                Return Me.tabControl.SelectedTab IsNot Nothing AndAlso Me.tabControl.SelectedTab.Key = "groupByBreakBehavior"
            End Get
        End Property

#End Region ' Specific to Sample

#End Region ' Properties


#Region "DoubleClick Row Action"

        Private Sub btnDoubleClickEvents_ClearLog_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
            Handles btnDoubleClickEvents_ClearLog.Click

            ' Only the log list is cleared; the grid and its settings are left unchanged.
            Me.lstDoubleClickEvents_Log.Items.Clear()

        End Sub

#End Region 'DoubleClick Row Action


#Region "WrapHeaderText"


        Private Sub chkWrapHeaderText_Wrapped_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
            Handles chkWrapHeaderText_Wrapped.CheckedChanged

            ' Applies the new check state to the grid at once, with the same IIf conversion
            ' InitGrid uses, so no layout reset is needed.
            Me.grid.DisplayLayout.Override.WrapHeaderText = IIf(Me.chkWrapHeaderText_Wrapped.Checked, DefaultableBoolean.True, DefaultableBoolean.False)

        End Sub

#End Region 'WrapHeaderText 

#Region "ButtonStyle"


        Private Sub cmbButtonStyleProperty_Styles_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
            Handles cmbButtonStyleProperty_Styles.ValueChanged

            ' Re-parses the combo text the same way InitGrid does, so the grid updates on each
            ' change; it runs whichever tab is selected, and text that is not a member name
            ' throws.
            Me.grid.DisplayLayout.Override.ButtonStyle = [Enum].Parse(GetType(UIElementButtonStyle), Me.cmbButtonStyleProperty_Styles.Text)

        End Sub

#End Region 'ButtonStyle


    End Class 'frm52MiscFeatures

End Namespace 'SamplesExplorer
