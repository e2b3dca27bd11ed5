' Runs a windows-forms sample that shows several grid and combo features, one per tab, and is
' hosted through the ISamplesBase interface. The form is opened with ShowMe and hidden with
' HideMe. When the user closes it, it is hidden rather than destroyed, so all control state
' survives until it is shown again. Each tab's grid or combo is bound and configured the first
' time that tab becomes selected, and the tab's Tag records that this has happened. The customers
' DataSet and the states UltraDataSource are built once, kept in fields and shared by every tab
' that binds to them. The remaining handlers copy option-control values onto the grid or combo on
' the same tab.
#Region " Imports "

Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Shared
Imports Infragistics.Win
Imports System.ComponentModel
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinDataSource
Imports Infragistics.Win.UltraWinTabControl

#End Region ' Imports

Namespace SamplesExplorer
Partial Public Class frm51MiscFeatures
    Inherits System.Windows.Forms.Form
    Implements ISamplesBase

    ''' <summary>
    ''' Shows the form non-modally. The owner is optional and is only set when one is passed. The
    ''' form is shown before it is centred and given its Escape button, so those settings apply to
    ''' the visible window.
    ''' </summary>
    Public Sub ShowMe(ByVal owner As System.Windows.Forms.Form) Implements ISamplesBase.ShowMe

        ' Set this form's owner to the specified owner
        If Not owner Is Nothing Then
            Me.Owner = owner
        End If


        ' Show the form
        Me.Show()

        ' Set the form's CancelButton to btnTitle
        ' This makes it so that if someone presses
        ' the Escape key, btnTitle is clicked.
        '
        Me.CancelButton = Me.btnTitle

        ' Center the form
        Me.CenterToParent()

        ' Allow the user to maximize the form if desired.
        '
        Me.MaximizeBox = True

    End Sub

    ''' <summary>
    ''' Text shown for this sample, read from the project resources.
    ''' </summary>
    ReadOnly Property Description() As String
        Get
            Return My.Resources.Frm51MiscFeatures_Description
        End Get
    End Property

    ''' <summary>
    ''' Only hides the form, so its bindings and the initialised-tab markers stay in place for the
    ''' next ShowMe.
    ''' </summary>
    Public Sub HideMe() Implements ISamplesBase.HideMe

        ' Hide the form
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Each read loads a new Image from the preview file under the samples graphics folder, so the
    ''' caller owns the returned image.
    ''' </summary>
    ReadOnly Property PreviewPicture() As Image
        Get
            Return Image.FromFile(clsSamplesPath.GraphicsPath & "\Previews\51MiscFeatures.PNG")
        End Get
    End Property

    ''' <summary>
    ''' The sample's name is whatever caption the form currently has.
    ''' </summary>
    ReadOnly Property SampleName() As String
        Get
            Return Me.Text
        End Get
    End Property

    ReadOnly Property SampleType() As Constants_SampleType
        Get
            Return Constants_SampleType.SampleType_Feature
        End Get
    End Property

#Region "Event handlers"

    ''' <summary>
    ''' Turns a user close into a hide, keeping the form and its state alive. Closes for any other
    ''' reason carry a different CloseReason, such as the application shutting down, and return
    ''' early so the close goes ahead.
    ''' </summary>
    Private Sub Frm51MiscFeatures_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        If TypeOf e Is FormClosingEventArgs AndAlso CType(e, FormClosingEventArgs).CloseReason <> CloseReason.UserClosing Then Return
        e.Cancel = True

        Me.Visible = False
    End Sub

#End Region 'End of Event Handlers - Form Level

#Region "Utilities and Helper functions"

#Region "LoadEnumCombo"

    ''' <summary>
    ''' Fills an editor combo with every value of the given enum type, as boxed enum values.
    ''' Enum.GetValues returns them in order of their underlying values. Because the items are the
    ''' enum values themselves, callers can later set the combo's Value to an enum member and have
    ''' it match an item.
    ''' </summary>
    Private Sub LoadEnumCombo(ByVal ultraCombo As UltraComboEditor, ByVal enumType As Type)
        ultraCombo.Items.Clear()
        Dim enumValue As [Enum]
        For Each enumValue In [Enum].GetValues(enumType)
            ultraCombo.Items.Add(enumValue)
        Next
    End Sub

#End Region ' LoadEnumCombo

#Region "CreateAppearancePicker"

    ''' <summary>
    ''' Closes and disposes any previous picker before creating a new one, so at most one picker
    ''' form is held in the field at a time.
    ''' </summary>
    Private Sub CreateAppearancePicker()
        If Not (Me.appearancePickerForm Is Nothing) Then
            Me.appearancePickerForm.Close()
            Me.appearancePickerForm.Dispose()
        End If

        Me.appearancePickerForm = New frmAppearancePicker
    End Sub

#End Region ' CreateAppearancePicker

#Region "GetCustomersDataSource"

    ''' <summary>
    ''' Loads the customers DataSet on first use and caches it in a field. Every tab that calls this
    ''' therefore binds to the same DataSet instance.
    ''' </summary>
    Private Function GetCustomersDataSource() As System.Data.DataSet
        If Me.customersDataSet Is Nothing Then
            Me.customersDataSet = New clsADONWind().GetCustomers
        End If

        Return Me.customersDataSet
    End Function

#End Region ' GetCustomersDataSource

#Region "GetStatesDataSource"

    ''' <summary>
    ''' Builds a two-column list of state codes and names once and caches it, so every combo and
    ''' grid bound to it shares one instance. The list holds 48 rows, at indices 0 through 47.
    ''' </summary>
    Private Function GetStatesDataSource() As UltraDataSource
        If Me.statesDataSource Is Nothing Then
            Dim dataSource As New UltraDataSource()
            dataSource.Band.Columns.Add("StateCode")
            dataSource.Band.Columns.Add("State")
            dataSource.Rows.Add(New Object() {"AL", "Alabama"})
            dataSource.Rows.Add(New Object() {"AK", "Alaska"})
            dataSource.Rows.Add(New Object() {"AZ", "Arizona"})
            dataSource.Rows.Add(New Object() {"AR", "Arkansas"})
            dataSource.Rows.Add(New Object() {"CA", "California"})
            dataSource.Rows.Add(New Object() {"CO", "Colorado"})
            dataSource.Rows.Add(New Object() {"CT", "Connecticut"})
            dataSource.Rows.Add(New Object() {"DE", "Delaware"})
            dataSource.Rows.Add(New Object() {"FL", "Florida"})
            dataSource.Rows.Add(New Object() {"GA", "Georgia"})
            dataSource.Rows.Add(New Object() {"HI", "Hawaii"})
            dataSource.Rows.Add(New Object() {"ID", "Idaho"})
            dataSource.Rows.Add(New Object() {"IL", "Illinois"})
            dataSource.Rows.Add(New Object() {"IN", "Indiana"})
            dataSource.Rows.Add(New Object() {"IA", "Iowa"})
            dataSource.Rows.Add(New Object() {"KS", "Kansas"})
            dataSource.Rows.Add(New Object() {"KY", "Kentucky"})
            dataSource.Rows.Add(New Object() {"LA", "Louisiana"})
            dataSource.Rows.Add(New Object() {"ME", "Maine"})
            dataSource.Rows.Add(New Object() {"MD", "Maryland"})
            dataSource.Rows.Add(New Object() {"MA", "Massachusetts"})
            dataSource.Rows.Add(New Object() {"MI", "Michigan"})
            dataSource.Rows.Add(New Object() {"MN", "Minnesota"})
            dataSource.Rows.Add(New Object() {"MS", "Mississippi"})
            dataSource.Rows.Add(New Object() {"MO", "Missouri"})
            dataSource.Rows.Add(New Object() {"MT", "Montana"})
            dataSource.Rows.Add(New Object() {"NE", "Nebraska"})
            dataSource.Rows.Add(New Object() {"NV", "Nevada"})
            dataSource.Rows.Add(New Object() {"NH", "New Hampshire"})
            dataSource.Rows.Add(New Object() {"NJ", "New Jersey"})
            dataSource.Rows.Add(New Object() {"NM", "New Mexico"})
            dataSource.Rows.Add(New Object() {"NY", "New York"})
            dataSource.Rows.Add(New Object() {"ND", "North Dakota"})
            dataSource.Rows.Add(New Object() {"OH", "Ohio"})
            dataSource.Rows.Add(New Object() {"OK", "Oklahoma"})
            dataSource.Rows.Add(New Object() {"OR", "Oregon"})
            dataSource.Rows.Add(New Object() {"PA", "Pennsylvania"})
            dataSource.Rows.Add(New Object() {"RI", "Rhode Island"})
            dataSource.Rows.Add(New Object() {"SD", "South Dakota"})
            dataSource.Rows.Add(New Object() {"TN", "Tennessee"})
            dataSource.Rows.Add(New Object() {"TX", "Texas"})
            dataSource.Rows.Add(New Object() {"UT", "Utah"})
            dataSource.Rows.Add(New Object() {"VT", "Vermont"})
            dataSource.Rows.Add(New Object() {"VA", "Virginia"})
            dataSource.Rows.Add(New Object() {"WA", "Washington"})
            dataSource.Rows.Add(New Object() {"WV", "West Virginia"})
            dataSource.Rows.Add(New Object() {"WI", "Wisconsin"})
            dataSource.Rows.Add(New Object() {"WY", "Wyoming"})
            Me.statesDataSource = dataSource
        End If

        Return Me.statesDataSource
    End Function

#End Region ' GetStatesDataSource

#End Region

    ''' <summary>
    ''' Sets up a tab's controls the first time it becomes selected. A Tag of Nothing means the tab
    ''' has not been set up yet. Any non-Nothing object marks it done, so each tab's setup runs at
    ''' most once for the life of this form instance.
    ''' </summary>
    Private Sub UltraTabControl_Main_SelectedTabChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) Handles ultraTabControl_Main.SelectedTabChanged


        If e.Tab.TabPage Is Me.ultraTabPage_Main_CardCompressEvents Then
            If e.Tab.Tag Is Nothing Then
                e.Tab.Tag = New Object
                ' Binds to the DataSet with an empty data member. Bands(0) is therefore the root
                ' band, and it is switched to compressed card view.
                Me.ultraGridCardCompressedStateChange.SetDataBinding(Me.GetCustomersDataSource, "")
                Dim band As UltraGridBand = Me.ultraGridCardCompressedStateChange.DisplayLayout.Bands(0)
                band.CardView = True
                band.CardSettings.Style = CardStyle.Compressed
            End If

        ElseIf e.Tab.TabPage Is Me.ultraTabPage_Main_CardViewVertScrollbar Then
            If e.Tab.Tag Is Nothing Then
                e.Tab.Tag = New Object
                Me.ultraGridCardVertScrollbar.SetDataBinding(Me.GetCustomersDataSource, "")
                ' Rebuilds the option set so it has one item per band of the newly bound grid.
                ' Each item carries the band object as its DataValue and the band key as its text.
                Dim valueList As ValueList = Me.ultraOptionSetCardVertScrollbar_CardViewBand.ValueList
                valueList.ValueListItems.Clear()
                Dim band As UltraGridBand
                For Each band In Me.ultraGridCardVertScrollbar.DisplayLayout.Bands
                    valueList.ValueListItems.Add(band, band.Key)
                Next
                ' Checks the first item, the root band. The ValueChanged handler below then puts
                ' the checked band into card view.
                Me.ultraOptionSetCardVertScrollbar_CardViewBand.CheckedIndex = 0
            End If

        ElseIf e.Tab.TabPage Is Me.ultraTabPage_Main_CellColSizing Then
            If e.Tab.Tag Is Nothing Then
                e.Tab.Tag = New Object
                Me.ultraGridColumnSizingArea.SetDataBinding(Me.GetCustomersDataSource, "")
                ' Starts with EntireColumn sizing. The combo is then filled with the enum values
                ' and set to the same value, so what it shows matches the grid.
                Me.ultraGridColumnSizingArea.DisplayLayout.Override.ColumnSizingArea = ColumnSizingArea.EntireColumn
                Me.LoadEnumCombo(Me.ultraComboEditorColumnSizingArea, GetType(ColumnSizingArea))
                Me.ultraComboEditorColumnSizingArea.Value = Me.ultraGridColumnSizingArea.DisplayLayout.Override.ColumnSizingArea
            End If

        ElseIf e.Tab.TabPage Is Me.ultraTabPage_Main_ComboButtons Then
            If e.Tab.Tag Is Nothing Then
                e.Tab.Tag = New Object
                Me.ultraComboCustomButtons.SetDataBinding(Me.GetStatesDataSource, "")
                ' The combo stores the state code as its value and shows the state name as its
                ' text.
                Me.ultraComboCustomButtons.ValueMember = "StateCode"
                Me.ultraComboCustomButtons.DisplayMember = "State"
            End If

        ElseIf e.Tab.TabPage Is Me.ultraTabPage_Main_ComboSorting Then
            If e.Tab.Tag Is Nothing Then
                e.Tab.Tag = New Object
                ' Binds the combo and the drop-down to one shared states source, and sets the same
                ' value and display members on both.
                Dim statesDataSource As UltraDataSource = Me.GetStatesDataSource
                Me.ultraComboSortInUC.SetDataBinding(statesDataSource, "")
                Me.ultraDropDownSortInUC.SetDataBinding(statesDataSource, "")
                Me.ultraComboSortInUC.ValueMember = "StateCode"
                Me.ultraComboSortInUC.DisplayMember = "State"
                Me.ultraDropDownSortInUC.ValueMember = "StateCode"
                Me.ultraDropDownSortInUC.DisplayMember = "State"

                ' Builds a small grid source with five rows and a StateCode column. The codes are
                ' taken from every seventh state: with i from 0 to 4, 7*i Mod 48 gives indices 0,
                ' 7, 14, 21 and 28, which are AL, DE, IA, MI and NH. The Mod keeps the index
                ' within range if the row count or the step is changed.
                Dim ds As New UltraDataSource
                ds.Band.Columns.Add("StateCode")
                ds.Rows.SetCount(5)
                Dim i As Integer
                For i = 0 To ds.Rows.Count - 1
                    ds.Rows(i)("StateCode") = statesDataSource.Rows(7 * i Mod statesDataSource.Rows.Count)("StateCode")
                Next

                Me.ultraGridSortInUC.SetDataBinding(ds, "")
                Dim column As UltraGridColumn = Me.ultraGridSortInUC.DisplayLayout.Bands(0).Columns("StateCode")
                ' Uses the drop-down as the StateCode column's value list, so the column's cells
                ' draw their choices from the states drop-down.
                column.ValueList = Me.ultraDropDownSortInUC
                ' Calls the four check-box handlers directly, so the current check-box settings
                ' are applied to the freshly bound grid. They are passed Nothing for both sender
                ' and args, so those handlers must not read their arguments.
                Me.UltraCheckEditorSortInUC_AutoFit_CheckedChanged(Nothing, Nothing)
                Me.UltraCheckEditorSortInUC_EnableColResizing_CheckedChanged(Nothing, Nothing)
                Me.UltraCheckEditorSortInUC_EnableFiltering_CheckedChanged(Nothing, Nothing)
                Me.UltraCheckEditorSortInUC_EnableSorting_CheckedChanged(Nothing, Nothing)
            End If

        ElseIf e.Tab.TabPage Is Me.ultraTabPage_Main_HideHeaderRowLayout Then
            ' This tab needs no data binding, so it is only marked as set up.
            If e.Tab.Tag Is Nothing Then
                e.Tab.Tag = New Object
            End If

        ElseIf e.Tab.TabPage Is Me.ultraTabPage_Main_LimitToList Then
            If e.Tab.Tag Is Nothing Then
                e.Tab.Tag = New Object
                Me.ultraComboLimitToList.SetDataBinding(Me.GetStatesDataSource, "")
                Me.ultraComboLimitToList.ValueMember = "StateCode"
                Me.ultraComboLimitToList.DisplayMember = "State"
                ' Starts the combo's LimitToList setting from the current state of the Enable
                ' check box.
                Me.ultraComboLimitToList.LimitToList = Me.ultraCheckEditorLimitToList_Enable.Checked
            End If

        ElseIf e.Tab.TabPage Is Me.ultraTabPage_Main_PrintDocument Then
            If e.Tab.Tag Is Nothing Then
                e.Tab.Tag = New Object
                Me.ultraGridPrintGrid.SetDataBinding(Me.GetCustomersDataSource, "")
            End If

        ElseIf e.Tab.TabPage Is Me.ultraTabPage_Main_RowSelectorHeader Then
            If e.Tab.Tag Is Nothing Then
                e.Tab.Tag = New Object
                Me.ultraGridRowSelectorHeaderStyle.SetDataBinding(Me.GetStatesDataSource, "")
                ' The default header style is written to the grid and also selected in the combo,
                ' so the two start in agreement. Maroon gives the row-selector header a visible
                ' colour that the appearance button can later change.
                Dim defaultHeaderStyle As RowSelectorHeaderStyle = RowSelectorHeaderStyle.SeparateElement
                Me.ultraGridRowSelectorHeaderStyle.DisplayLayout.Override.RowSelectorHeaderStyle = defaultHeaderStyle
                Me.ultraGridRowSelectorHeaderStyle.DisplayLayout.Override.RowSelectorHeaderAppearance.BackColor = Color.Maroon
                Me.LoadEnumCombo(Me.ultraComboEditorRowSelectorHeaderStyle, GetType(RowSelectorHeaderStyle))
                Me.ultraComboEditorRowSelectorHeaderStyle.Value = defaultHeaderStyle
            End If

        ElseIf e.Tab.TabPage Is Me.ultraTabPage_Main_SyncSort Then
            If e.Tab.Tag Is Nothing Then
                e.Tab.Tag = New Object
                ' Builds a 100,000-row source so that sorting takes noticeable time. ID runs from
                ' 1 to 100000, and each of the four other columns holds Random.Next(1000), which
                ' is a value from 0 to 999.
                Dim dataSource As New UltraDataSource
                dataSource.Band.Columns.Add("ID", GetType(Int32))
                dataSource.Band.Columns.Add("Column 1", GetType(Int32))
                dataSource.Band.Columns.Add("Column 2", GetType(Int32))
                dataSource.Band.Columns.Add("Column 3", GetType(Int32))
                dataSource.Band.Columns.Add("Column 4", GetType(Int32))
                Dim random As New Random
                Dim i As Integer
                For i = 0 To 99999
                    dataSource.Rows.Add(New Object() {1 + i, random.Next(1000), random.Next(1000), random.Next(1000), random.Next(1000)})
                Next

                Me.ultraGridSyncrhonousSorting.SetDataBinding(dataSource, "")
                ' Enables row filtering and multi-column sorting by clicking headers, and sets the
                ' default column width to 120 pixels. The ProcessMode combo is then filled and set
                ' to Synchronous.
                Me.ultraGridSyncrhonousSorting.DisplayLayout.Override.AllowRowFiltering = DefaultableBoolean.True
                Me.ultraGridSyncrhonousSorting.DisplayLayout.Override.HeaderClickAction = HeaderClickAction.SortMulti
                Me.ultraGridSyncrhonousSorting.DisplayLayout.Override.DefaultColWidth = 120
                Me.LoadEnumCombo(Me.ultraComboEditorSyncrhonousSorting_ProcessMode, GetType(ProcessMode))
                Me.ultraComboEditorSyncrhonousSorting_ProcessMode.Value = ProcessMode.Synchronous
            End If
        End If
    End Sub

    ' Added handler for the ValueChanged event.
    Private Sub UltraOptionSetCardVertScrollbar_CardViewBand_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) _
        Handles ultraOptionSetCardVertScrollbar_CardViewBand.ValueChanged
        ' Needs an item to be checked, because the band is taken from the checked item's
        ' DataValue.
        Dim checkedItem As ValueListItem = Me.ultraOptionSetCardVertScrollbar_CardViewBand.CheckedItem

        Dim band As UltraGridBand = CType(checkedItem.DataValue, UltraGridBand)
        ' Turns card view off on every band in the layout first, so only the chosen band is shown
        ' as cards.
        For Each tmpBand As UltraGridBand In band.Layout.Bands
            tmpBand.CardView = False
        Next
        band.CardView = True

        ' if the band has a parent then expand its ancestors and make sure the row is scrolled into view
        If Not band.ParentBand Is Nothing Then
            ' The first row found in the band is made visible. Its ancestors are expanded, then
            ' each ancestor is scrolled into view in turn, from the nearest parent up to the root
            ' row, and the found row itself is scrolled into view last.
            Dim ancesteorRow As UltraGridRow = Me.FindRowInBand(band.Layout.Rows, band)
            If Not ancesteorRow Is Nothing Then
                ancesteorRow.ExpandAncestors()

                Dim row As UltraGridRow = ancesteorRow
                ' Walks up from the found row until ParentRow is Nothing, which is the root row.
                ' For a row two levels down, this scrolls its parent and then the root into view
                ' before the row itself.
                While Not row.ParentRow Is Nothing
                    row = row.ParentRow
                    band.Layout.Grid.ActiveRowScrollRegion.ScrollRowIntoView(row)
                End While
                band.Layout.Grid.ActiveRowScrollRegion.ScrollRowIntoView(ancesteorRow)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Depth-first search for the first row that belongs to the given band. Rows of other bands are
    ''' searched through each of their child bands in order. The first match found at any depth is
    ''' returned, and Nothing is returned if no row of that band exists.
    ''' </summary>
    Private Function FindRowInBand(ByVal rows As RowsCollection, ByVal band As UltraGridBand) As UltraGridRow
        For Each row As UltraGridRow In rows
            If row.Band Is band Then
                Return row
            Else
                ' recurse
                If Not (row.ChildBands Is Nothing) Then
                    For Each childBand As UltraGridChildBand In row.ChildBands
                        Dim ancestorRow As UltraGridRow = Me.FindRowInBand(childBand.Rows, band)
                        If Not ancestorRow Is Nothing Then
                            Return ancestorRow
                        End If
                    Next
                End If
            End If
        Next

        Return Nothing
    End Function

    ' Added ability to prevent the card expanding or collapsing
    ' by setting the Cancel flag on the event args.
    '
    Private Sub UltraGridCardCompressedStateChange_BeforeCardCompressedStateChanged( _
        ByVal sender As Object, _
        ByVal e As BeforeCardCompressedStateChangedEventArgs) _
        Handles ultraGridCardCompressedStateChange.BeforeCardCompressedStateChanged
        ' An expansion is blocked only by the "prevent expanding" check box. Every other new state
        ' counts as a collapse and is checked against the "prevent collapsing" box.
        If e.NewCompressedState = CardCompressedState.Expanded Then
            If Me.ultraCheckEditorCardCompressedStateChange_PreventExpanding.Checked Then
                e.Cancel = True
            End If
        Else
            If Me.ultraCheckEditorCardCompressedStateChange_PreventCollapsing.Checked Then
                e.Cancel = True
            End If
        End If
    End Sub

    Private Sub UltraGridCardCompressedStateChange_AfterCardCompressedStateChanged( _
        ByVal sender As Object, _
        ByVal e As AfterCardCompressedStateChangedEventArgs) _
        Handles ultraGridCardCompressedStateChange.AfterCardCompressedStateChanged
        If Not e.Row.IsCardCompressed Then
        Else
        End If
    End Sub

    ''' <summary>
    ''' Copies the selected enum value from the combo onto the grid's column sizing area.
    ''' </summary>
    Private Sub UltraComboEditorColumnSizingArea_ValueChanged( _
        ByVal sender As Object, ByVal e As EventArgs) _
        Handles ultraComboEditorColumnSizingArea.ValueChanged
        Dim columnSizingArea As ColumnSizingArea = CType( _
            Me.ultraComboEditorColumnSizingArea.Value, ColumnSizingArea)
        Me.ultraGridColumnSizingArea.DisplayLayout.Override.ColumnSizingArea = columnSizingArea
    End Sub

#Region "Spin button, drop down and check buttons"

    ''' <summary>
    ''' Moves the combo's selection through its visible rows. With the up/down button, "next" with
    ''' no selection picks the first visible row and "previous" picks the last. For example, with
    ''' all 48 states visible, "previous" selects visible index 47. Otherwise the selection moves
    ''' one visible row from the current one. The left/right button jumps to the first or the last
    ''' visible row.
    ''' </summary>
    Private Sub UltraComboCustomButtons_EditorSpinButtonClick(ByVal sender As Object, ByVal e As SpinButtonClickEventArgs) _
        Handles ultraComboCustomButtons.EditorSpinButtonClick
        Dim visibleRows As RowsCollection = Me.ultraComboCustomButtons.Rows
        Dim selectedRow As UltraGridRow = Me.ultraComboCustomButtons.SelectedRow
        Dim rowToSelect As UltraGridRow = Nothing

        If "MyUpDownSpinBtn" = e.Button.Key Then
            If e.ButtonType = SpinButtonItem.NextItem Then
                If selectedRow Is Nothing Then
                    rowToSelect = visibleRows.GetRowAtVisibleIndex(0)
                Else
                    rowToSelect = visibleRows.GetRowAtVisibleIndexOffset(selectedRow, 1)
                End If
            Else
                If selectedRow Is Nothing Then
                    rowToSelect = visibleRows.GetRowAtVisibleIndex(visibleRows.VisibleRowCount - 1)
                Else
                    rowToSelect = visibleRows.GetRowAtVisibleIndexOffset(selectedRow, -1)
                End If
            End If
        ElseIf "MyLeftRightSpinBtn" = e.Button.Key Then
            If e.ButtonType = SpinButtonItem.First Then
                rowToSelect = visibleRows.GetRowAtVisibleIndex(0)
            Else
                rowToSelect = visibleRows.GetRowAtVisibleIndex(visibleRows.VisibleRowCount - 1)
            End If
        Else
            'Should never happen
            Debug.Fail("Unknown spin button")
        End If

        ' A row lookup can return Nothing, for example when moving past either end of the list. In
        ' that case the current selection is left unchanged.
        If Not (rowToSelect Is Nothing) Then
            Me.ultraComboCustomButtons.SelectedRow = rowToSelect
        End If
    End Sub

    Private Sub UltraComboCustomButtons_EditorButtonClick(ByVal sender As Object, ByVal e As EditorButtonEventArgs) _
        Handles ultraComboCustomButtons.EditorButtonClick
        If "MyEditorBtn" = e.Button.Key Then
            ' Clears the combo's value by setting it to DBNull.
            Me.ultraComboCustomButtons.Value = DBNull.Value
        Else
            'Should never happen
            Debug.Fail("Unknown editor button")
        End If
    End Sub

    Private Sub UltraComboCustomButtons_BeforeEditorButtonDropDown(ByVal sender As Object, ByVal e As BeforeEditorButtonDropDownEventArgs) _
        Handles ultraComboCustomButtons.BeforeEditorButtonDropDown
        ' The custom drop-down button toggles the combo's own list. It closes the list if it is
        ' open and opens it otherwise.
        If "MyDropDownBtn" = e.Button.Key Then
            If Me.ultraComboCustomButtons.IsDroppedDown Then
                Me.ultraComboCustomButtons.PerformAction(UltraComboAction.CloseDropdown)
            Else
                Me.ultraComboCustomButtons.PerformAction(UltraComboAction.Dropdown)
            End If
        Else
            'Should never happen
            Debug.Fail("Unknown dropdown button")
        End If
    End Sub

    Private Sub UltraComboCustomButtons_BeforeEditorButtonCheckStateChanged(ByVal sender As Object, ByVal e As BeforeCheckStateChangedEventArgs) _
        Handles ultraComboCustomButtons.BeforeEditorButtonCheckStateChanged
        If "MyCheckBtn" = e.Button.Key Then
            ' Colours the combo red while the check button is checked, and resets the back colour
            ' to its default otherwise. The new state is read from the event args because the
            ' button's state has not changed yet.
            If CheckState.Checked = e.NewCheckState Then
                Me.ultraComboCustomButtons.Appearance.BackColor = Color.Red
            Else
                Me.ultraComboCustomButtons.Appearance.ResetBackColor()
            End If

        Else
            'Should never happen
            Debug.Fail("Unknown check button")
        End If
    End Sub

#End Region ' Spin button, drop down and check buttons


    ''' <summary>
    ''' Whether focus stays in the combo after an entry that is not in the list comes from the
    ''' RetainFocus check box.
    ''' </summary>
    Private Sub UltraComboLimitToList_ItemNotInList(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinEditors.ValidationErrorEventArgs) Handles ultraComboLimitToList.ItemNotInList
        e.RetainFocus = Me.ultraCheckEditorLimitToList_RetainFocus.Checked

        ' Increment itemNotInListEventCount because event was called
        ' Then add all items not in list from event to ultraTextEditorLimitToList_EventLog TextEditor object.
        ' Also add embedded strings to add carriage returns and line count.
        Me.itemNotInListEventCount += 1
        ' Adds a new line holding the running count followed by the resource message. The count is
        ' kept in a field and increases by one on every firing.
        Me.ultraTextEditorLimitToList_EventLog.Text &= (vbCrLf & Me.itemNotInListEventCount & My.Resources.Frm51MiscFeatures_ItemNotInListFired)
        ' Collapses the selection and moves the caret to the end of the text, so that
        ' ScrollToCaret keeps the newest log line in view.
        Me.ultraTextEditorLimitToList_EventLog.SelectionLength = 0
        Me.ultraTextEditorLimitToList_EventLog.SelectionStart = ultraTextEditorLimitToList_EventLog.Text.Length
        Me.ultraTextEditorLimitToList_EventLog.ScrollToCaret()
    End Sub

    Private Sub UltraButtonLimitToList_Btn1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ultraButtonLimitToList_Btn1.Click
        ' Declare Boolean variable and set it to False or True if the current entry in the ultraComboLimitToList ComboBox is in the list or not.
        ' Then declare String variable and set it Current Text in ComboBox.
        ' If the Boolean is true that the entry is in the combo box
        '   Then open a MessageBox for successful input with information and exit.
        ' If the boolean not is true that the entry is not in the the combo box
        '   Then open a MessageBox for unsuccessful input
        Dim IsListItem As Boolean = Me.ultraComboLimitToList.IsItemInList()
        ' Checks whether the current entry matches a list item, and shows the typed text in a
        ' message box that says whether it is valid.
        Dim s As String = Me.ultraComboLimitToList.Text
        If IsListItem Then
            MessageBox.Show(Me, My.Resources.Frm51MiscFeatures_ValidItemSelected & vbCrLf & s, My.Resources.Frm51MiscFeatures_ValidInput)
        Else
            MessageBox.Show(Me, My.Resources.Frm51MiscFeatures_InvalidItemSelected & vbCrLf & s, My.Resources.Frm51MiscFeatures_InvalidInput)
        End If
    End Sub

    Private Sub UltraCheckEditorLimitToList_Enable_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ultraCheckEditorLimitToList_Enable.CheckedChanged
        ' Keeps the combo's LimitToList in step with the Enable check box whenever the box
        ' changes.
        Me.ultraComboLimitToList.LimitToList = Me.ultraCheckEditorLimitToList_Enable.Checked
    End Sub

    Private Sub UltraComboEditorRowSelectorHeaderStyle_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ultraComboEditorRowSelectorHeaderStyle.ValueChanged
        ' Casts the selected combo item back to the enum and applies it to the grid's row-selector
        ' header style.
        Dim rowSelectorHeaderStyle As RowSelectorHeaderStyle = CType(Me.ultraComboEditorRowSelectorHeaderStyle.Value, RowSelectorHeaderStyle)
        Me.ultraGridRowSelectorHeaderStyle.DisplayLayout.Override.RowSelectorHeaderStyle = rowSelectorHeaderStyle
    End Sub

    Private Sub UltraButtonRowSelectorHeaderAppearance_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ultraButtonRowSelectorHeaderAppearance.Click
        ' Makes a fresh picker and hands it the grid's own row-selector header appearance object
        ' to edit.
        Me.CreateAppearancePicker()
        Me.appearancePickerForm.ShowMe( _
                Me.ultraGridRowSelectorHeaderStyle.DisplayLayout.Override.RowSelectorHeaderAppearance, _
                My.Resources.Frm51MiscFeatures_RowSelectorHeaderAppearance)
    End Sub

End Class
End Namespace
