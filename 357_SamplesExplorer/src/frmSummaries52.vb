Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinDataSource
Imports System.Windows.Forms
Imports Microsoft.VisualBasic
Namespace SamplesExplorer
''' <summary>
''' Sample form that shows row summaries on UltraGrid1. The controls beside the grid change its
''' summary-related Override settings at run time.
''' </summary>
Public Class frmSummaries52
    Implements ISamplesBase

    Private appearancePickerForm As frmAppearancePicker = Nothing

#Region "Custom Members"
    ''' <summary>
    ''' Closes and disposes any open picker before creating a new one. Only one picker is open at a
    ''' time, and each button's picker edits its own Appearance.
    ''' </summary>
    Private Sub CreateAppearancePicker()
        If (Not appearancePickerForm Is Nothing) Then
            appearancePickerForm.Close()
            appearancePickerForm.Dispose()
        End If

        appearancePickerForm = New frmAppearancePicker()
    End Sub
#End Region

#Region "NOT USED"

    Public ReadOnly Property Description As String
        Get
            Return My.Resources.frmSummaries_Description
        End Get
    End Property

    Public Sub HideMe() Implements ISamplesBase.HideMe
        Me.Hide()
    End Sub

    Public ReadOnly Property PreviewPicture As Image
        Get
            ' Each call loads a new Image from disk that the caller owns. The file stays open
            ' until that Image is disposed.
            Return Image.FromFile(clsSamplesPath.GraphicsPath & "\Previews\Summaries52.PNG")
        End Get
    End Property

    Public ReadOnly Property SampleName As String
        Get
            Return btnTitle.Text
        End Get
    End Property

    Public ReadOnly Property SampleType As Constants_SampleType
        Get
            Return Constants_SampleType.SampleType_Feature
        End Get
    End Property

    ''' <summary>
    ''' Owner is kept unchanged when owner is Nothing. Show runs before CenterToParent so the form
    ''' is positioned after it becomes visible.
    ''' </summary>
    Public Sub ShowMe(owner As Form) Implements ISamplesBase.ShowMe
        If Not owner Is Nothing Then
            Me.Owner = owner
        End If

        Me.Show()
        ' Pressing Esc clicks btnTitle.
        Me.CancelButton = btnTitle
        Me.CenterToParent()
        Me.MaximizeBox = True
    End Sub

#End Region

#Region "DECLARED EVENTS"

    Private Sub FrmSummaries52_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Clear the text from the grid because it adds unwanted extra white space.
        Me.UltraGrid1.Text = ""

    End Sub

    ''' <summary>
    ''' Closing only hides the form, so ShowMe can show the same instance again. The controls and
    ''' the current appearance picker stay alive.
    ''' </summary>
    Private Sub FrmSummaries52_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        If TypeOf e Is FormClosingEventArgs AndAlso CType(e, FormClosingEventArgs).CloseReason <> CloseReason.UserClosing Then Return

        e.Cancel = True
        Me.Visible = False

    End Sub

#Region "Grid Related Events"

    Private Sub UltraGrid1_InitializeLayout(ByVal sender As Object, ByVal e As InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout
        'enable row summaries on band 0 (which is the only band in this sample)
        e.Layout.Override.AllowRowSummaries = AllowRowSummaries.True

        ' Create a summary for the 'Total' column
        Dim column As UltraGridColumn
        Dim summary As SummarySettings

        ' Add a Sum Summary for the 'Total' column
        column = e.Layout.Bands(0).Columns("Total")
        ' Sums the Total column, whose values come from UltraDataSource1_CellDataRequested rather
        ' than from stored data.
        summary = e.Layout.Bands(0).Summaries.Add("GrandTotal", SummaryType.Sum, column)
        ' Set its DisplayFormat property, which determines how the summary
        ' value is formatted and what literal text is displayed along with it.
        summary.DisplayFormat = "Total = {0:c}"
        'set the text alignment to right so that we are more likely to see it.
        summary.Appearance.TextHAlign = Infragistics.Win.HAlign.Right

        ' Add an Average Summary for the 'Price' column
        column = e.Layout.Bands(0).Columns("Price")
        summary = e.Layout.Bands(0).Summaries.Add("PriceAvg", SummaryType.Average, column)
        ' Set its DisplayFormat property, which determines how the summary
        ' value is formatted and what literal text is displayed along with it.
        summary.DisplayFormat = "Avg = {0:c}"
        'set the text alignment to right so that we are more likely to see it.
        summary.Appearance.TextHAlign = Infragistics.Win.HAlign.Right

        ' First, set the SummaryDisplayArea property to only be the TopFixed area
        e.Layout.Override.SummaryDisplayArea = SummaryDisplayAreas.TopFixed

        ' Then, set the SummaryDisplayArea property to also have the group-by row footers and the group-by rows
        e.Layout.Override.SummaryDisplayArea = e.Layout.Override.SummaryDisplayArea Or _
                                                SummaryDisplayAreas.GroupByRowsFooter
        ' The result is TopFixed Or GroupByRowsFooter Or InGroupByRows, so those three rows start
        ' checked in the display-area list.
        e.Layout.Override.SummaryDisplayArea = e.Layout.Override.SummaryDisplayArea Or _
                                                SummaryDisplayAreas.InGroupByRows

        ' Display the summaries in the group-by rows as summary cells.
        e.Layout.Override.GroupBySummaryDisplayStyle = GroupBySummaryDisplayStyle.SummaryCells

        ' Set the SummaryFooterAppearance cell's BackColor to that of the guide/info color so that
        ' the regions of the RowSummary values are visually evident.
        e.Layout.Override.SummaryFooterAppearance.BackColor = SystemColors.Info

        ' Display the SummaryValues in Bold font so they stand out more prominantly
        e.Layout.Override.SummaryValueAppearance.BackColor = SystemColors.Window
        e.Layout.Override.SummaryValueAppearance.FontData.Bold = DefaultableBoolean.True

        ' Set the default alignment of groupby summary cells to be right aligned
        e.Layout.Override.GroupBySummaryValueAppearance.BackColor = SystemColors.Window
        e.Layout.Override.GroupBySummaryValueAppearance.TextHAlign = HAlign.Right

        ' Create a summary footer caption to label the summaries.
        e.Layout.Bands(0).SummaryFooterCaption = My.Resources.frmSummaries_SummaryFooterCaption

        ' Display the SummaryFooterCaption in Bold font so it stands out more prominantly.
        e.Layout.Override.SummaryFooterCaptionAppearance.FontData.Bold = DefaultableBoolean.True

        ' Hide the SummaryFooterCaption initially.
        e.Layout.Override.SummaryFooterCaptionVisible = DefaultableBoolean.False

        ' To visually identify/distinguish the summary footer/ region from the rows,
        ' set the Layout's SpecialRowSeparator property so that the SpecialRowSeparatorAppearance
        ' is used to render a color/background for the summary area.
        e.Layout.Override.SpecialRowSeparator = SpecialRowSeparator.SummaryRow
        ' Same color as the designer's GroupByRowAppearance, so the separator matches the group-by
        ' rows.
        e.Layout.Override.SpecialRowSeparatorAppearance.BackColor = Color.FromArgb(218, 217, 241)

        ' Set the Layout's SpecialRowSeparatorHeight property so that it is taller to give the appearance
        ' that the summary footer/Special Row Separator area is separate/distinguished from the rows.
        e.Layout.Override.SpecialRowSeparatorHeight = 6

        ' Use a soft raised border for the special row separator.
        e.Layout.Override.BorderStyleSpecialRowSeparator = UIElementBorderStyle.RaisedSoft

        ' Set the View Style to SingleBand
        e.Layout.ViewStyle = ViewStyle.SingleBand ' SingleBand initially
        ' OutlookGroupBy is required for the group-by sort on "Category 1" below to group the
        ' rows.
        e.Layout.ViewStyleBand = ViewStyleBand.OutlookGroupBy

        ' Sort the rows
        e.Layout.Bands(0).SortedColumns.Add("Category 1", False, True)

        ' Must run after SummaryDisplayArea is set, since the list's checkboxes read it from
        ' UltraGrid1.
        LoadSummaryDisplayAreaControl()

        ultraCheckEditorSingleBand.CheckedValue = e.Layout.ViewStyle = ViewStyle.SingleBand
        ultraCheckEditorSeparator.CheckedValue = (SpecialRowSeparator.SummaryRow And e.Layout.Override.SpecialRowSeparator) <> 0

        ' Load the combos with their appropriate values
        LoadEnumCombo(ultraComboEditorGroupBySummaryDisplayStyle, GetType(GroupBySummaryDisplayStyle))
        LoadEnumCombo(ultraComboEditorSeparatorBorderStyle, GetType(UIElementBorderStyle))
        LoadEnumCombo(ultraComboEditorSummaryFooterBorderStyle, GetType(UIElementBorderStyle))
        LoadEnumCombo(ultraComboEditorSummaryFooterCaptionBorderStyle, GetType(UIElementBorderStyle))
        LoadEnumCombo(ultraComboEditorSummaryValueBorderStyle, GetType(UIElementBorderStyle))

        ' Set the combo editors to show the appropriate values.
        ultraComboEditorGroupBySummaryDisplayStyle.Value = e.Layout.Override.GroupBySummaryDisplayStyle
        ' The combos were filled with boxed enum values above, so these assignments match an
        ' existing item. Each one also raises ValueChanged, which writes the same value back to
        ' UltraGrid1.
        ultraComboEditorSeparatorBorderStyle.Value = e.Layout.Override.BorderStyleSpecialRowSeparator
        ultraComboEditorSummaryFooterBorderStyle.Value = e.Layout.Override.BorderStyleSummaryFooter
        ultraComboEditorSummaryFooterCaptionBorderStyle.Value = e.Layout.Override.BorderStyleSummaryFooterCaption
        ultraComboEditorSummaryValueBorderStyle.Value = e.Layout.Override.BorderStyleSummaryValue

        ' Set the GUI to reflect the grid's display property settings.
        ultraCheckEditorSingleBand.Checked = e.Layout.ViewStyle = ViewStyle.SingleBand
        ultraCheckEditorOutlookGroupBy.Checked = ViewStyleBand.OutlookGroupBy = e.Layout.ViewStyleBand
        ultraCheckEditorSeparator.Checked = (SpecialRowSeparator.SummaryRow And e.Layout.Override.SpecialRowSeparator) <> 0
        ' The editors allow -1 to 500 for the height and -1 to 99 for the spacings. A grid value
        ' outside that range does not fit the editor.
        ultraNumericEditorSeparatorHeight.Value = e.Layout.Override.SpecialRowSeparatorHeight

        ultraNumericEditorSummaryFooterSpacingAfter.Value = e.Layout.Override.SummaryFooterSpacingAfter
        ultraNumericEditorSummaryFooterSpacingBefore.Value = e.Layout.Override.SummaryFooterSpacingBefore

        ' Initialized the SummaryFooterCaption-related stuff.
        ultraTextEditorSummaryFooterCaption.Value = e.Layout.Bands(0).SummaryFooterCaption

    End Sub

    ''' <summary>
    ''' Builds the list of SummaryDisplayAreas choices shown beside UltraGrid1. Each row maps one
    ''' flag to a checkbox.
    ''' </summary>
    Private Sub LoadSummaryDisplayAreaControl()
        With ultraGridSummaryDisplayArea

            'We are using a UDS for this task
            Dim uds As UltraDataSource = New UltraDataSource
            uds.AllowAdd = False
            uds.AllowDelete = False
            Dim c As UltraDataColumn

            'Create the columns
            c = uds.Band.Columns.Add("Checkbox", GetType(Boolean))

            'This column holds the SummaryDisplayAreas flag that each row represents
            c = uds.Band.Columns.Add("SummaryDisplayArea", GetType(SummaryDisplayAreas))
            ' The flag column is fixed; only the checkbox column may be edited.
            c.ReadOnly = DefaultableBoolean.True

            c = uds.Band.Columns.Add("Description", GetType(String))
            c.ReadOnly = DefaultableBoolean.True

            ' Add rows.
            Dim newRow As UltraDataRow
            ' Only the first two values are given. Checkbox stays Nothing because its value comes
            ' from CellDataRequested, and Description is set from resources below.
            newRow = uds.Rows.Add(New Object() {Nothing, SummaryDisplayAreas.Default})
            newRow.Item("Description") = My.Resources.frmSummaries_DisplayAreas_Default

            newRow = uds.Rows.Add(New Object() {Nothing, SummaryDisplayAreas.None})
            newRow.Item("Description") = My.Resources.frmSummaries_DisplayAreas_None

            newRow = uds.Rows.Add(New Object() {Nothing, SummaryDisplayAreas.InGroupByRows})
            newRow.Item("Description") = My.Resources.frmSummaries_DisplayAreas_InGroupByRows

            newRow = uds.Rows.Add(New Object() {Nothing, SummaryDisplayAreas.GroupByRowsFooter})
            newRow.Item("Description") = My.Resources.frmSummaries_DisplayAreas_GroupByRowsFooter

            newRow = uds.Rows.Add(New Object() {Nothing, SummaryDisplayAreas.Top})
            newRow.Item("Description") = My.Resources.frmSummaries_DisplayAreas_Top

            newRow = uds.Rows.Add(New Object() {Nothing, SummaryDisplayAreas.TopFixed})
            newRow.Item("Description") = My.Resources.frmSummaries_DisplayAreas_TopFixed

            newRow = uds.Rows.Add(New Object() {Nothing, SummaryDisplayAreas.Bottom})
            newRow.Item("Description") = My.Resources.frmSummaries_DisplayAreas_Bottom

            newRow = uds.Rows.Add(New Object() {Nothing, SummaryDisplayAreas.BottomFixed})
            newRow.Item("Description") = My.Resources.frmSummaries_DisplayAreas_BottomFixed

            'Add handlers for the CellDataRequested/Updating events
            AddHandler uds.CellDataRequested, AddressOf SummaryDisplayAreaGridUDS_CellDataRequested
            AddHandler uds.CellDataUpdating, AddressOf SummaryDisplayAreaGridUDS_CellDataUpdating

            'Set the DataSource of the grid to the UDS
            .SetDataBinding(uds, Nothing)

            'Set autosize properties for the checkbox column
            With .DisplayLayout.Bands(0).Columns(0)
                ' Disabled so the checkbox can only change through the Click handler above.
                .CellActivation = Activation.Disabled
                .PerformAutoResize(PerformAutoSizeType.VisibleRows)
                ' Pinning MinWidth and MaxWidth to the autosized width keeps ResizeAllColumns from
                ' resizing this column. The extra space goes to the other columns.
                .MinWidth = .Width
                .MaxWidth = .Width
            End With

            'Set autosize properties for the SummaryDisplayArea column
            With .DisplayLayout.Bands(0).Columns(1)
                .CellActivation = Activation.Disabled
                .PerformAutoResize(PerformAutoSizeType.VisibleRows)
                .MinWidth = .Width
                .MaxWidth = .Width
            End With

            'Autofit grid columns
            .DisplayLayout.AutoFitStyle = AutoFitStyle.ResizeAllColumns

        End With
    End Sub

    ''' <summary>
    ''' Supplies the checkbox column from UltraGrid1's current SummaryDisplayArea. Column 1 of each
    ''' row holds the flag that row stands for.
    ''' </summary>
    Private Sub SummaryDisplayAreaGridUDS_CellDataRequested(ByVal sender As Object, ByVal e As CellDataRequestedEventArgs)
        If e.Column.Index = 0 Then
            'Get flags from grid
            'Get current display area
            Dim cur As SummaryDisplayAreas = UltraGrid1.DisplayLayout.Override.SummaryDisplayArea

            'The flags in this list row
            Dim t As SummaryDisplayAreas = DirectCast(e.Row.Item(1), SummaryDisplayAreas)

            ' None and Default are whole settings rather than bits, so their rows are checked only
            ' on an exact match. Every other row is a bit test, which lets several rows be checked
            ' at once.
            If t = SummaryDisplayAreas.None Or SummaryDisplayAreas.Default = t Then
                'If this is the "none" or "default" displayarea just see if it
                'is set correctly in the DA 
                e.Data = (t = cur)
            Else
                'Check bits to see if T is 'on' in the current display area
                e.Data = ((t And cur) <> 0)
            End If
        End If

        ' Set for every column, not just the checkbox. The checkbox state is never stored in the
        ' UltraDataSource; it is recomputed from UltraGrid1 each time the cell is drawn.
        e.CacheData = False

    End Sub

    ''' <summary>
    ''' Turns a checkbox edit into a change of UltraGrid1's SummaryDisplayArea. The UltraDataSource
    ''' never keeps the Boolean itself.
    ''' </summary>
    Private Sub SummaryDisplayAreaGridUDS_CellDataUpdating(ByVal sender As Object, ByVal e As CellDataUpdatingEventArgs)
        If e.Column.Index = 0 Then

            'Get flags from grid
            'Get current display area
            Dim cur As SummaryDisplayAreas = UltraGrid1.DisplayLayout.Override.SummaryDisplayArea

            'The flags in this row
            Dim t As SummaryDisplayAreas = DirectCast(e.Row.Item(1), SummaryDisplayAreas)

            'Is the checkbox checked or unchecked (represents flag being added or removed)
            Dim op As Boolean = ((TypeOf e.NewValue Is Boolean) AndAlso CBool(e.NewValue))

            ' A non-Boolean or Nothing new value counts as unchecking.
            If op Then
                'Adding flag
                If t = SummaryDisplayAreas.None Then
                    ' Checking None or Default replaces the whole setting, so every other row's
                    ' checkbox goes off on the next query.
                    cur = SummaryDisplayAreas.None
                ElseIf SummaryDisplayAreas.Default = t Then
                    cur = SummaryDisplayAreas.Default
                Else
                    ' Other flags are ORed in. For example, TopFixed Or Bottom leaves both rows
                    ' checked.
                    cur = cur Or t
                End If
            Else
                'Remove flag
                cur = cur And (Not t)
            End If

            ' One change can alter the state of other rows, as with None above. So the whole list
            ' is reset below, not just this row.
            UltraGrid1.DisplayLayout.Override.SummaryDisplayArea = cur

            ' notify the grid of its modifying underlying data (list rows do not trigger events)
            ' so the grid needs to refresh itself
            CType(e.Row.ParentCollection, UltraDataRowsCollection).NotifyListReset()

        End If

        'Do not cache this data - this allows the grid to requery the data 
        'everytime the cell is visible in the grid
        e.CacheData = False
    End Sub

    ''' <summary>
    ''' Columns 0 and 1 are disabled, so a click cannot start an edit there. This handler toggles
    ''' the Checkbox cell of whichever row was clicked, even when the Description cell was hit.
    ''' </summary>
    Private Sub UltraGridSummaryDisplayArea_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ultraGridSummaryDisplayArea.Click

        With ultraGridSummaryDisplayArea
            'Get mouse position
            Dim pt As Point = .PointToClient(Control.MousePosition)

            'Get the element at the mouse position (from grids layout UIElement)
            Dim elem As UIElement = .DisplayLayout.UIElement.ElementFromPoint(pt)

            'See if we are on a Cell
            If Not (elem Is Nothing) Then
                elem = elem.GetAncestor(GetType(CellUIElement))
                If Not (elem Is Nothing) Then
                    'If we are over a cell get the underlying cell object
                    Dim c As UltraGridCell = DirectCast(elem.GetContext(GetType(UltraGridCell)), UltraGridCell)
                    If Not (c Is Nothing) Then
                        'Flip the bit
                        c = c.Row.Cells("Checkbox")
                        ' The rows were added with Nothing in this column; anything that is not a
                        ' Boolean True is treated as unchecked.
                        Dim t As Boolean = ((TypeOf c.Value Is Boolean) AndAlso CBool(c.Value))
                        ' This write goes through the UltraDataSource, so CellDataUpdating applies
                        ' the flag to UltraGrid1.
                        c.Value = Not t
                        c.Row.Activate()
                    End If
                End If
            End If

        End With
    End Sub

    ''' <summary>
    ''' Clears the combo first, so calling this again does not duplicate items.
    ''' </summary>
    Private Sub LoadEnumCombo(ByVal ultraCombo As UltraComboEditor, ByVal enumType As Type)
        ultraCombo.Items.Clear()

        For Each enumValue As [Enum] In [Enum].GetValues(enumType)
            ultraCombo.Items.Add(enumValue)
        Next enumValue
    End Sub

    Private Sub UltraCheckEditorSingleBand_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ultraCheckEditorSingleBand.CheckedChanged
        If Me.ultraCheckEditorSingleBand.Checked Then
            Me.UltraGrid1.DisplayLayout.ViewStyle = ViewStyle.SingleBand
        Else
            Me.UltraGrid1.DisplayLayout.ViewStyle = ViewStyle.MultiBand
        End If
    End Sub

    Private Sub UltraCheckEditorSeparator_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ultraCheckEditorSeparator.CheckedChanged
        If Me.ultraCheckEditorSeparator.Checked Then
            ' Unchecking sets None, which also drops any other separator flags set elsewhere.
            Me.UltraGrid1.DisplayLayout.Override.SpecialRowSeparator = SpecialRowSeparator.SummaryRow
        Else
            Me.UltraGrid1.DisplayLayout.Override.SpecialRowSeparator = SpecialRowSeparator.None
        End If
    End Sub

    Private Sub UltraNumericEditorSeparatorHeight_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ultraNumericEditorSeparatorHeight.ValueChanged
        Dim val As Object = Me.ultraNumericEditorSeparatorHeight.Value
        Dim height As Integer
        Try
            ' Convert.ToInt32 rounds a fractional value to the nearest even integer, so 2.5
            ' becomes 2. A value that cannot be converted falls back to -1, the editor's minimum
            ' and its starting value.
            height = System.Convert.ToInt32(val)
        Catch
            height = -1
            ' Writing the value back raises ValueChanged once more, this time with a value that
            ' converts.
            Me.ultraNumericEditorSeparatorHeight.Value = height
        End Try
        Me.UltraGrid1.DisplayLayout.Override.SpecialRowSeparatorHeight = height
    End Sub

    Private Sub UltraButtonSeparatorAppearance_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ultraButtonSeparatorAppearance.Click
        CreateAppearancePicker()
        appearancePickerForm.ShowMe(Me.UltraGrid1.DisplayLayout.Override.SpecialRowSeparatorAppearance, My.Resources.frmSummaries_SpecialRowSeparatorAppearance)
    End Sub

    Private Sub UltraComboEditorSeparatorBorderStyle_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ultraComboEditorSeparatorBorderStyle.ValueChanged

        Dim style As Infragistics.Win.UIElementBorderStyle = DirectCast(Me.ultraComboEditorSeparatorBorderStyle.Value, Infragistics.Win.UIElementBorderStyle)
        Me.UltraGrid1.DisplayLayout.Override.BorderStyleSpecialRowSeparator = style

    End Sub

    Private Sub UltraButtonSummaryAreaAppearance_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ultraButtonSummaryAreaAppearance.Click
        CreateAppearancePicker()
        appearancePickerForm.ShowMe(Me.UltraGrid1.DisplayLayout.Override.SummaryFooterAppearance, My.Resources.frmSummaries_SummaryAreaAppearance)
    End Sub

    Private Sub ultraButtonSummaryAreaCaptionAppearance_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ultraButtonSummaryAreaCaptionAppearance.Click
        CreateAppearancePicker()
        appearancePickerForm.ShowMe(Me.UltraGrid1.DisplayLayout.Override.SummaryFooterCaptionAppearance, My.Resources.frmSummaries_SummaryAreaCaptionAppearance)
    End Sub

    Private Sub UltraComboEditorSummaryFooterBorderStyle_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ultraComboEditorSummaryFooterBorderStyle.ValueChanged
        Dim style As Infragistics.Win.UIElementBorderStyle = DirectCast(Me.ultraComboEditorSummaryFooterBorderStyle.Value, Infragistics.Win.UIElementBorderStyle)
        Me.UltraGrid1.DisplayLayout.Override.BorderStyleSummaryFooter = style
    End Sub

    Private Sub UltraNumericEditorSummaryFooterSpacingBefore_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ultraNumericEditorSummaryFooterSpacingBefore.ValueChanged
        Dim val As Object = Me.ultraNumericEditorSummaryFooterSpacingBefore.Value
        Dim spacing As Integer
        Try
            ' Same conversion and -1 fallback as the separator height.
            spacing = System.Convert.ToInt32(val)
        Catch
            spacing = -1
            Me.ultraNumericEditorSummaryFooterSpacingBefore.Value = spacing
        End Try
        Me.UltraGrid1.DisplayLayout.Override.SummaryFooterSpacingBefore = spacing
    End Sub

    Private Sub UltraNumericEditorSummaryFooterSpacingAfter_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ultraNumericEditorSummaryFooterSpacingAfter.ValueChanged
        Dim val As Object = Me.ultraNumericEditorSummaryFooterSpacingAfter.Value
        Dim spacing As Integer
        Try
            ' Same conversion and -1 fallback as the separator height.
            spacing = System.Convert.ToInt32(val)
        Catch
            spacing = -1
            Me.ultraNumericEditorSummaryFooterSpacingAfter.Value = spacing
        End Try
        Me.UltraGrid1.DisplayLayout.Override.SummaryFooterSpacingAfter = spacing
    End Sub

    Private Sub UltraButtonSummaryValueAppearance_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ultraButtonSummaryValueAppearance.Click
        CreateAppearancePicker()
        appearancePickerForm.ShowMe(Me.UltraGrid1.DisplayLayout.Override.SummaryValueAppearance, My.Resources.frmSummaries_SummaryValueAppearance)
    End Sub

    Private Sub UltraButtonGroupByRowSummaryValueAppearance_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ultraButtonGroupByRowSummaryValueAppearance.Click
        CreateAppearancePicker()
        appearancePickerForm.ShowMe(Me.UltraGrid1.DisplayLayout.Override.GroupBySummaryValueAppearance, My.Resources.frmSummaries_GroupbyRowSummaryValueAppearance)
    End Sub

    Private Sub UltraComboEditorGroupBySummaryDisplayStyle_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ultraComboEditorGroupBySummaryDisplayStyle.ValueChanged
        Dim style As Infragistics.Win.UltraWinGrid.GroupBySummaryDisplayStyle = DirectCast(Me.ultraComboEditorGroupBySummaryDisplayStyle.Value, Infragistics.Win.UltraWinGrid.GroupBySummaryDisplayStyle)
        Me.UltraGrid1.DisplayLayout.Override.GroupBySummaryDisplayStyle = style
    End Sub

    Private Sub UltraComboEditorSummaryValueBorderStyle_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ultraComboEditorSummaryValueBorderStyle.ValueChanged
        Dim style As Infragistics.Win.UIElementBorderStyle = DirectCast(Me.ultraComboEditorSummaryValueBorderStyle.Value, Infragistics.Win.UIElementBorderStyle)
        Me.UltraGrid1.DisplayLayout.Override.BorderStyleSummaryValue = style
    End Sub

    Private Sub UltraCheckEditorSummaryFooterCaption_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ultraCheckEditorSummaryFooterCaption.CheckedChanged
        If Me.ultraCheckEditorSummaryFooterCaption.Checked Then
            Me.UltraGrid1.DisplayLayout.Override.SummaryFooterCaptionVisible = Infragistics.Win.DefaultableBoolean.True
        Else
            Me.UltraGrid1.DisplayLayout.Override.SummaryFooterCaptionVisible = Infragistics.Win.DefaultableBoolean.False
        End If
    End Sub

    Private Sub UltraComboEditorSummaryFooterCaptionBorderStyle_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ultraComboEditorSummaryFooterCaptionBorderStyle.ValueChanged
        Dim style As Infragistics.Win.UIElementBorderStyle = DirectCast(Me.ultraComboEditorSummaryFooterCaptionBorderStyle.Value, Infragistics.Win.UIElementBorderStyle)
        Me.UltraGrid1.DisplayLayout.Override.BorderStyleSummaryFooterCaption = style
    End Sub

    Private Sub UltraTextEditorSummaryFooterCaption_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ultraTextEditorSummaryFooterCaption.ValueChanged
        ' Uses the editor's Text, so an empty box gives an empty caption rather than Nothing.
        Dim footerCaption As String = Me.ultraTextEditorSummaryFooterCaption.Text
        For Each band As UltraGridBand In Me.UltraGrid1.DisplayLayout.Bands
            ' Set the caption for each band (level) to make sure the feature works
            ' as expected throughout the row collection's hierachy.
            band.SummaryFooterCaption = footerCaption
        Next
    End Sub

    ''' <summary>
    ''' Total is not stored in the data. It is computed as Price * Units whenever asked; for
    ''' example, Price 75 and Units 100 give 7500.
    ''' </summary>
    Private Sub UltraDataSource1_CellDataRequested(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinDataSource.CellDataRequestedEventArgs) Handles ultraDataSource1.CellDataRequested
        If e.Column.Key = "Total" Then
            Dim price As Object = e.Row.Item("Price")
            Dim units As Object = e.Row.Item("Units")

            ' Any row whose Price is not a Decimal or whose Units is not an Integer gets an empty
            ' Total.
            If (TypeOf price Is System.Decimal) And (TypeOf units Is System.Int32) Then
                e.Data = DirectCast(price, System.Decimal) * DirectCast(units, System.Int32)
            Else
                e.Data = Nothing
            End If

            ' Not cached, so a Total follows later edits to Price or Units.
            e.CacheData = False
        End If
    End Sub

    ' We want the 'Total' summary to be formated as currency, but by default the designer sets the summary 
    ' type so that it is based upon the underlying data type of the source column.  Since we cannot set
    ' the format of the column to reflect the format of the summary, we must override the default settings
    ' of the summary.  This also helps regarding the 'Add Summary Dialog' (the functionality that allows
    ' a summary to be added at runtime).  That dialog automatically hides summary types which are not applicable to the
    ' DataType of the column.  Thus, to allow currency column summaries to be chosen, it is necessary to 
    ' override the default settings of that summary as well.
    Private Sub UltraGrid1_AfterSummaryDialog(sender As System.Object, e As Infragistics.Win.UltraWinGrid.AfterSummaryDialogEventArgs) Handles UltraGrid1.AfterSummaryDialog
        If e.SummariesChanged AndAlso _
           (e.Column.DataType Is GetType(System.Decimal)) Then
            For Each summary As SummarySettings In e.Column.Band.Summaries
                If summary.SourceColumn Is e.Column AndAlso _
                   (summary.SummaryType = SummaryType.Average OrElse _
                    summary.SummaryType = SummaryType.Sum) Then

                    Dim value As String
                    If summary.SummaryType = SummaryType.Average Then
                        value = "Avg"
                    ElseIf summary.SummaryType = SummaryType.Sum Then
                        value = "Total"
                    Else
                        value = summary.SummaryType.ToString()
                    End If

                    ' Gives dialog-added Sum and Average summaries the same "Total = {0:c}" and
                    ' "Avg = {0:c}" formats as the ones built in InitializeLayout.
                    summary.DisplayFormat = value & " = {0:c}"
                    'set the text alignment to right so that we are more likely to see it.
                    summary.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
                End If
            Next summary
        End If
    End Sub

    Private Sub UltraCheckEditorOutlookGroupBy_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ultraCheckEditorOutlookGroupBy.CheckedChanged
        If Me.ultraCheckEditorOutlookGroupBy.Checked Then
            Me.UltraGrid1.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Else
            ' Unchecked switches to Vertical, which hides the group-by box.
            Me.UltraGrid1.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.Vertical
        End If
    End Sub

    Private Sub UltraExpandableGroupBox1_ExpandedStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ultraExpandableGroupBox1.ExpandedStateChanged
        If Me.ultraExpandableGroupBox1.Expanded Then
            Me.ultraExpandableGroupBox1.Text = My.Resources.frmSummaries_ShowSettings
        Else
            Me.ultraExpandableGroupBox1.Text = My.Resources.frmSummaries_HideSettings
        End If
    End Sub

#End Region

#End Region

End Class
End Namespace
