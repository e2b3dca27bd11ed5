' Hosts a sample window that demonstrates the grid's filter row: it binds customer data, sets
' filter-row options in InitializeLayout, and mirrors those options into editors on the form.
' Control flows from those editors to the grid: each ValueChanged or CheckedChanged handler casts
' its editor's value and writes it to DisplayLayout (mostly its Override) or to the column chosen
' in the column combo. Per-column settings go through SelectedColumn, and every appearance button
' reuses one frmAppearancePicker slot on the matching appearance object. InitializeLayout has to
' run first, because it fills the editors' item lists and the column list that the handlers depend
' on. The ISamplesBase members let a host show, hide and describe the sample, and a user close
' only hides it.
Namespace SamplesExplorer
Public Class frmFilterRow
    Implements ISamplesBase

    ''' <summary>
    ''' Holds the one appearance picker this form keeps open; it stays Nothing until an appearance
    ''' button is first clicked and is replaced by CreateAppearancePicker on each later click.
    ''' </summary>
    Private appearancePickerForm As frmAppearancePicker = Nothing

#Region " Windows Form Designer generated code "


    ''' <summary>
    ''' Entry point used by the host through ISamplesBase; the owner is optional, and the form is
    ''' shown before it is centred and before its cancel button is assigned.
    ''' </summary>
    Public Sub ShowMe(ByVal owner As System.Windows.Forms.Form) Implements ISamplesBase.ShowMe
        ' POINT OF INTEREST:
		' Sample description for the ultraGridFilterRow sample
		'

        If Not owner Is Nothing Then
            ' Owner is set only when a caller passes one, so a Nothing owner leaves any existing
            ' owner untouched.
            Me.Owner = owner
        End If
        Me.Show()

        ' Assigning btnTitle as CancelButton makes the Esc key act as a click on that button.
        Me.CancelButton = btnTitle

        ' set the starting position for the form
        Me.CenterToParent()
        Me.MaximizeBox = True

    End Sub

    ''' <summary>
    ''' Text the host displays for this sample, taken from the project resources rather than built
    ''' here.
    ''' </summary>
    Public ReadOnly Property Description() As String
        Get
            Return My.Resources.frmFilterRow_Description
        End Get
    End Property

    ''' <summary>
    ''' Hides without disposing, so the grid, its data and all settings made through the editors are
    ''' still there on the next ShowMe.
    ''' </summary>
    Public Sub HideMe() Implements ISamplesBase.HideMe
        Me.Hide()
    End Sub

    Public ReadOnly Property PreviewPicture() As System.Drawing.Image
        Get
            ' Each read loads a new Image from disk under clsSamplesPath.GraphicsPath; this class
            ' keeps no reference to it, and Image.FromFile throws if the file is missing.
            Return System.Drawing.Image.FromFile(clsSamplesPath.GraphicsPath & "\Previews\FixedFilterRow.PNG")
        End Get
    End Property

    Public ReadOnly Property SampleName() As String
        Get
            ' The sample's name is whatever text the title button shows, so renaming that button
            ' renames the sample.
            Return btnTitle.Text
        End Get
    End Property

    Public ReadOnly Property SampleType() As Constants_SampleType
        Get
            ' Classifies this sample as a feature sample for the host.
            Return Constants_SampleType.SampleType_Feature
        End Get
    End Property

#End Region

    ''' <summary>
    ''' Runs once when the form first loads; binding the data here is what leads the grid to raise
    ''' InitializeLayout, where the rest of the setup happens.
    ''' </summary>
    Private Sub FrmFilterRow_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Clears the grid's caption text so no title bar text appears above the data.
        Me.UltraGrid1.Text = String.Empty

        Dim cADONWind As clsADONWind = New clsADONWind

        ' The grid is bound to whatever clsADONWind.GetCustomers returns; the bands and columns it
        ' yields are the ones LoadColumnsCombo later lists.
        UltraGrid1.DataSource = cADONWind.GetCustomers

    End Sub

    ''' <summary>
    ''' Turns a user close into a hide so the same instance can be shown again by ShowMe.
    ''' </summary>
    Private Sub FrmFilterRow_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) _
        Handles Me.Closing
        ' Closes triggered by anything other than the user (for example application shutdown or an
        ' owner closing) are let through unchanged; only UserClosing is cancelled and hidden
        ' below.
        If TypeOf e Is FormClosingEventArgs AndAlso CType(e, FormClosingEventArgs).CloseReason <> CloseReason.UserClosing Then Return

        ' Cancel closing the form.
        '
        e.Cancel = True
        ' The form should be hidden.
        '
        Visible = False

    End Sub


    ''' <summary>
    ''' Configures the filter row on the layout-wide override and then syncs every editor on the
    ''' form to the resulting values; it runs when the grid builds its layout after DataSource is
    ''' set.
    ''' </summary>
    Private Sub UltraGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) _
     Handles UltraGrid1.InitializeLayout
        ' POINT OF INTEREST:
		' Show FilterRow properties
		'
        e.Layout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        ' OnCellValueChange re-filters the rows as each filter cell's value changes, rather than
        ' waiting for the user to leave the cell or row.
        e.Layout.Override.FilterEvaluationTrigger = Infragistics.Win.UltraWinGrid.FilterEvaluationTrigger.OnCellValueChange
        ' With the operator UI hidden the user cannot pick an operator, so every filter cell uses
        ' the StartsWith default set on the next line: typing "Al" keeps only rows whose value
        ' starts with "Al".
        e.Layout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.Hidden
        e.Layout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.StartsWith
        ' RowAndCell shows a clear button both for the whole filter row and for each filter cell.
        e.Layout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.RowAndCell
        e.Layout.Override.FilterRowAppearance.BackColor = Color.LightYellow
        e.Layout.Override.FilterRowPrompt = My.Resources.frmFilterRow_FilterRowPrompt
        e.Layout.Override.FilterRowPromptAppearance.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        ' Draws a separator after the filter row; UltraCheckEditorSeparator later toggles this
        ' same flag.
        e.Layout.Override.SpecialRowSeparator = Infragistics.Win.UltraWinGrid.SpecialRowSeparator.FilterRow
        e.Layout.Override.SpecialRowSeparatorAppearance.BackColor = Color.FromArgb(233, 242, 199)

        ' Load appropriate UI tools that configure filter row properties
        '
        LoadEnumCombo(ultraComboEditorOverrideFilterUIType, GetType(Infragistics.Win.UltraWinGrid.FilterUIType))
        ' Each combo receives the full value list of its enum; the four border style combos share
        ' the UIElementBorderStyle list and differ only in which override property their handler
        ' writes.
        LoadEnumCombo(ultraComboEditorOverrideFilterOperandStyle, GetType(Infragistics.Win.UltraWinGrid.FilterOperandStyle))
        LoadEnumCombo(ultraComboEditorOverrideFilterEvaluationTrigger, GetType(Infragistics.Win.UltraWinGrid.FilterEvaluationTrigger))
        LoadEnumCombo(ultraComboEditorOverrideFilterOperatorLocation, GetType(Infragistics.Win.UltraWinGrid.FilterOperatorLocation))
        LoadEnumCombo(ultraComboEditorOverrideFilterOperatorDropDownItems, GetType(Infragistics.Win.UltraWinGrid.FilterOperatorDropDownItems))
        LoadEnumCombo(ultraComboEditorOverrideFilterOperatorDefaultValue, GetType(Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue))
        LoadEnumCombo(ultraComboEditorFilterRowBorderStyle, GetType(Infragistics.Win.UIElementBorderStyle))
        LoadEnumCombo(ultraComboEditorFilterCellBorderStyle, GetType(Infragistics.Win.UIElementBorderStyle))
        LoadEnumCombo(ultraComboEditorFilterOperatorBorderStyle, GetType(Infragistics.Win.UIElementBorderStyle))
        LoadEnumCombo(ultraComboEditorSpecialRowSeparatorBorderStyle, GetType(Infragistics.Win.UIElementBorderStyle))
        LoadEnumCombo(ultraComboEditorColumnFilterOperandStyle, GetType(Infragistics.Win.UltraWinGrid.FilterOperandStyle))
        LoadEnumCombo(ultraComboEditorColumnFilterEvaluationTrigger, GetType(Infragistics.Win.UltraWinGrid.FilterEvaluationTrigger))
        LoadEnumCombo(ultraComboEditorColumnFilterOperatorLocation, GetType(Infragistics.Win.UltraWinGrid.FilterOperatorLocation))
        LoadEnumCombo(ultraComboEditorColumnFilterOperatorDropDownItems, GetType(Infragistics.Win.UltraWinGrid.FilterOperatorDropDownItems))
        LoadEnumCombo(ultraComboEditorColumnFilterOperatorDefaultValue, GetType(Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue))


        ' Now that the UI tools are loaded, set their values based on the override settings

        ultraComboEditorOverrideFilterUIType.Value = e.Layout.Override.FilterUIType
        ' Each Value assignment here raises that combo's ValueChanged handler, which writes the
        ' same value straight back into the override, so this sync leaves the grid unchanged.
        ultraComboEditorOverrideFilterOperandStyle.Value = e.Layout.Override.FilterOperandStyle
        ultraComboEditorOverrideFilterEvaluationTrigger.Value = e.Layout.Override.FilterEvaluationTrigger
        ultraComboEditorOverrideFilterOperatorLocation.Value = e.Layout.Override.FilterOperatorLocation
        ultraComboEditorOverrideFilterOperatorDropDownItems.Value = e.Layout.Override.FilterOperatorDropDownItems
        ultraComboEditorOverrideFilterOperatorDefaultValue.Value = e.Layout.Override.FilterOperatorDefaultValue

        ' Border styles are not set above, so these combos show whatever values the override
        ' already holds.
        ultraComboEditorFilterRowBorderStyle.Value = e.Layout.Override.BorderStyleFilterRow
        ultraComboEditorFilterCellBorderStyle.Value = e.Layout.Override.BorderStyleFilterCell
        ultraComboEditorFilterOperatorBorderStyle.Value = e.Layout.Override.BorderStyleFilterOperator
        ultraComboEditorSpecialRowSeparatorBorderStyle.Value = e.Layout.Override.BorderStyleSpecialRowSeparator

        ' The numeric editors pick up the current spacing and height; their handlers convert these
        ' back to Integer and reapply them.
        ultraNumericEditorFilterRowSpacingAfter.Value = e.Layout.Override.FilterRowSpacingAfter
        ultraNumericEditorFilterRowSpacingBefore.Value = e.Layout.Override.FilterRowSpacingBefore
        ultraNumericEditorSeparatorHeight.Value = e.Layout.Override.SpecialRowSeparatorHeight

        ' Checked when the layout is already single band; the resulting CheckedChanged writes
        ' ViewStyle back to match.
        ultraCheckEditorSingleBand.CheckedValue = (e.Layout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand)
        ' SpecialRowSeparator is a flag set, so the box is checked when the FilterRow bit is
        ' present even if other bits are also set; after the assignment above, FilterRow And
        ' FilterRow is non-zero, so it starts checked.
        ultraCheckEditorSeparator.CheckedValue = ((e.Layout.Override.SpecialRowSeparator And Infragistics.Win.UltraWinGrid.SpecialRowSeparator.FilterRow) <> 0)

        ' Copying the prompt raises the text editor's ValueChanged, which writes the same text
        ' back to FilterRowPrompt.
        ultraTextEditorFilterRowPrompt.Text = e.Layout.Override.FilterRowPrompt

        ' Load combo editor with all columns (for use in column-specific settings section of the form)
        LoadColumnsCombo(ultraComboEditorColumn, UltraGrid1.DisplayLayout)

    End Sub

    ''' <summary>
    ''' Replaces the combo's items with every member of enumType in the order Enum.GetValues returns
    ''' them; the items hold boxed enum values, which the ValueChanged handlers cast back with
    ''' CType.
    ''' </summary>
    Private Sub LoadEnumCombo(ByVal ultraCombo As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal enumType As Type)

        ultraCombo.Items.Clear()
        ' If enumType is not an enum type, Enum.GetValues throws ArgumentException.
        For Each enumValue As [Enum] In [Enum].GetValues(enumType)
            ultraCombo.Items.Add(enumValue)
        Next
    End Sub

    ''' <summary>
    ''' Lists every column of every band, so with a multi-band data source child-band columns appear
    ''' alongside the root band's.
    ''' </summary>
    Private Sub LoadColumnsCombo(ByVal ultraCombo As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal layout As Infragistics.Win.UltraWinGrid.UltraGridLayout)

        ultraCombo.Items.Clear()

        Dim band As Infragistics.Win.UltraWinGrid.UltraGridBand
        For Each band In layout.Bands
            Dim column As Infragistics.Win.UltraWinGrid.UltraGridColumn
            For Each column In band.Columns
                ' The item's data value is the column object itself, which SelectedColumn casts
                ' back; the display text is the band key and header caption, for example
                ' "Customers - City".
                ultraCombo.Items.Add(column, column.Band.Key + " - " + column.Header.Caption)
            Next
        Next

        ' Selecting the first entry raises ultraComboEditorColumn's ValueChanged, which enables
        ' and fills the per-column editors; with no columns the list stays unselected and those
        ' editors keep their current state.
        If ultraCombo.Items.Count > 0 Then
            ultraCombo.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' Keeps at most one picker alive: any earlier picker is closed and disposed before a fresh one
    ''' is created, so every button click starts from a new form.
    ''' </summary>
    Private Sub CreateAppearancePicker()
        If Not Me.appearancePickerForm Is Nothing Then
            Me.appearancePickerForm.Close()
            Me.appearancePickerForm.Dispose()
        End If
        Me.appearancePickerForm = New frmAppearancePicker()
    End Sub

    ''' <summary>
    ''' Returns the grid column behind the column combo's selection, or Nothing when no entry is
    ''' selected; every per-column handler reads it again at the moment it runs.
    ''' </summary>
    Private ReadOnly Property SelectedColumn() As Infragistics.Win.UltraWinGrid.UltraGridColumn
        Get
            If ultraComboEditorColumn.SelectedItem Is Nothing Then
                Return Nothing
            End If
            ' DirectCast succeeds because LoadColumnsCombo stores only UltraGridColumn objects as
            ' data values.
            Return DirectCast(ultraComboEditorColumn.SelectedItem.DataValue, Infragistics.Win.UltraWinGrid.UltraGridColumn)
        End Get
    End Property

    ''' <summary>
    ''' Enables the five per-column editors only while a column is selected, and loads them from
    ''' that column so they show its own settings rather than the layout-wide ones.
    ''' </summary>
    Private Sub UltraComboEditorColumn_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ultraComboEditorColumn.ValueChanged

        Dim gotColumn As Boolean = (Not SelectedColumn Is Nothing)

        ultraComboEditorColumnFilterEvaluationTrigger.Enabled = gotColumn
        ultraComboEditorColumnFilterOperandStyle.Enabled = gotColumn
        ultraComboEditorColumnFilterOperatorDefaultValue.Enabled = gotColumn
        ultraComboEditorColumnFilterOperatorDropDownItems.Enabled = gotColumn
        ultraComboEditorColumnFilterOperatorLocation.Enabled = gotColumn

        If Not SelectedColumn Is Nothing Then
            ' These assignments raise the per-column handlers, which write each value back into
            ' the same column, so switching columns changes no settings.
            ultraComboEditorColumnFilterEvaluationTrigger.Value = SelectedColumn.FilterEvaluationTrigger
            ultraComboEditorColumnFilterOperandStyle.Value = SelectedColumn.FilterOperandStyle
            ultraComboEditorColumnFilterOperatorDefaultValue.Value = SelectedColumn.FilterOperatorDefaultValue
            ultraComboEditorColumnFilterOperatorDropDownItems.Value = SelectedColumn.FilterOperatorDropDownItems
            ultraComboEditorColumnFilterOperatorLocation.Value = SelectedColumn.FilterOperatorLocation
        Else
            ' With no column selected the editors are reset; their handlers also fire but do
            ' nothing, because SelectedColumn is Nothing.
            ultraComboEditorColumnFilterEvaluationTrigger.Value = Infragistics.Win.UltraWinGrid.FilterEvaluationTrigger.Default
            ultraComboEditorColumnFilterOperandStyle.Value = Infragistics.Win.UltraWinGrid.FilterOperandStyle.Default
            ultraComboEditorColumnFilterOperatorDefaultValue.Value = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Default
            ' Unlike the other four, the drop-down items editor resets to None instead of Default.
            ultraComboEditorColumnFilterOperatorDropDownItems.Value = Infragistics.Win.UltraWinGrid.FilterOperatorDropDownItems.None
            ultraComboEditorColumnFilterOperatorLocation.Value = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.Default
        End If

    End Sub

    ''' <summary>
    ''' Every appearance button follows this pattern: replace the picker, then hand it the
    ''' override's own appearance object together with a caption taken from resources.
    ''' </summary>
    Private Sub UltraButtonFilterRowAppearance_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ultraButtonFilterRowAppearance.Click

        Me.CreateAppearancePicker()
        Me.appearancePickerForm.ShowMe(Me.UltraGrid1.DisplayLayout.Override.FilterRowAppearance, My.Resources.frmFilterRow_FilterRowAppearance)

    End Sub
    Private Sub UltraButtonFilterRowAppearanceActive_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ultraButtonFilterRowAppearanceActive.Click

        Me.CreateAppearancePicker()
        Me.appearancePickerForm.ShowMe(Me.UltraGrid1.DisplayLayout.Override.FilterRowAppearanceActive, My.Resources.frmFilterRow_FilterRowAppearanceActive)
    End Sub

    Private Sub UltraButtonFilterCellAppearance_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ultraButtonFilterCellAppearance.Click

        Me.CreateAppearancePicker()
        Me.appearancePickerForm.ShowMe(Me.UltraGrid1.DisplayLayout.Override.FilterCellAppearance, My.Resources.frmFilterRow_FilterCellAppearance)

    End Sub
    Private Sub UltraButtonFilterCellAppearanceActive_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ultraButtonFilterCellAppearanceActive.Click
        Me.CreateAppearancePicker()
        Me.appearancePickerForm.ShowMe(Me.UltraGrid1.DisplayLayout.Override.FilterCellAppearanceActive, My.Resources.frmFilterRow_FilterCellAppearanceActive)
    End Sub

    Private Sub UltraButtonFilterRowSelectorAppearance_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ultraButtonFilterRowSelectorAppearance.Click
        Me.CreateAppearancePicker()
        Me.appearancePickerForm.ShowMe(Me.UltraGrid1.DisplayLayout.Override.FilterRowSelectorAppearance, My.Resources.frmFilterRow_FilterRowSelectorAppearance)
    End Sub

    Private Sub UltraButtonFilterOperatorAppearance_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ultraButtonFilterOperatorAppearance.Click

        Me.CreateAppearancePicker()
        Me.appearancePickerForm.ShowMe(Me.UltraGrid1.DisplayLayout.Override.FilterOperatorAppearance, My.Resources.frmFilterRow_FilterOperatorAppearance)

    End Sub

    Private Sub UltraButtonFilterClearButtonAppearance_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ultraButtonFilterClearButtonAppearance.Click
        Me.CreateAppearancePicker()
        Me.appearancePickerForm.ShowMe(Me.UltraGrid1.DisplayLayout.Override.FilterClearButtonAppearance, My.Resources.frmFilterRow_FilterClearButtonAppearance)

    End Sub

    Private Sub UltraButtonFilterRowPromptAppearance_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ultraButtonFilterRowPromptAppearance.Click

        Me.CreateAppearancePicker()
        Me.appearancePickerForm.ShowMe(Me.UltraGrid1.DisplayLayout.Override.FilterRowPromptAppearance, My.Resources.frmFilterRow_FilterRowPromptAppearance)

    End Sub

    Private Sub UltraButtonSeparatorAppearance_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ultraButtonSeparatorAppearance.Click

        Me.CreateAppearancePicker()
        Me.appearancePickerForm.ShowMe(Me.UltraGrid1.DisplayLayout.Override.SpecialRowSeparatorAppearance, My.Resources.frmFilterRow_SpecialRowSeparatorAppearance)

    End Sub

    ''' <summary>
    ''' Every layout-wide combo handler follows this pattern: cast the combo's boxed value back to
    ''' the enum and assign it to the matching property on DisplayLayout.Override, so the choice
    ''' takes effect immediately.
    ''' </summary>
    Private Sub UltraComboEditorOverrideFilterUIType_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles ultraComboEditorOverrideFilterUIType.ValueChanged

        ' CType unboxes the enum value that LoadEnumCombo placed in the combo's items.
        Dim uIType As Infragistics.Win.UltraWinGrid.FilterUIType = CType(ultraComboEditorOverrideFilterUIType.Value, Infragistics.Win.UltraWinGrid.FilterUIType)
        Me.UltraGrid1.DisplayLayout.Override.FilterUIType = uIType

    End Sub

    Private Sub UltraComboEditorOverrideFilterOperandStyle_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles ultraComboEditorOverrideFilterOperandStyle.ValueChanged

        Dim operandStyle As Infragistics.Win.UltraWinGrid.FilterOperandStyle = CType(ultraComboEditorOverrideFilterOperandStyle.Value, Infragistics.Win.UltraWinGrid.FilterOperandStyle)
        Me.UltraGrid1.DisplayLayout.Override.FilterOperandStyle = operandStyle
    End Sub

    Private Sub UltraComboEditorOverrideFilterEvaluationTrigger_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles ultraComboEditorOverrideFilterEvaluationTrigger.ValueChanged

        Dim evaluationTrigger As Infragistics.Win.UltraWinGrid.FilterEvaluationTrigger = CType(ultraComboEditorOverrideFilterEvaluationTrigger.Value, Infragistics.Win.UltraWinGrid.FilterEvaluationTrigger)
        Me.UltraGrid1.DisplayLayout.Override.FilterEvaluationTrigger = evaluationTrigger

    End Sub

    Private Sub UltraComboEditorOverrideFilterOperatorLocation_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles ultraComboEditorOverrideFilterOperatorLocation.ValueChanged

        Dim operatorLocation As Infragistics.Win.UltraWinGrid.FilterOperatorLocation = CType(ultraComboEditorOverrideFilterOperatorLocation.Value, Infragistics.Win.UltraWinGrid.FilterOperatorLocation)
        Me.UltraGrid1.DisplayLayout.Override.FilterOperatorLocation = operatorLocation

    End Sub

    Private Sub UltraComboEditorOverrideFilterOperatorDropDownItems_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles ultraComboEditorOverrideFilterOperatorDropDownItems.ValueChanged

        Dim filterOperatorDropDownItems As Infragistics.Win.UltraWinGrid.FilterOperatorDropDownItems = CType(ultraComboEditorOverrideFilterOperatorDropDownItems.Value, Infragistics.Win.UltraWinGrid.FilterOperatorDropDownItems)
        Me.UltraGrid1.DisplayLayout.Override.FilterOperatorDropDownItems = filterOperatorDropDownItems

    End Sub

    Private Sub UltraComboEditorOverrideFilterOperatorDefaultValue_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles ultraComboEditorOverrideFilterOperatorDefaultValue.ValueChanged


        Dim filterOperatorDefaultValue As Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue = CType(ultraComboEditorOverrideFilterOperatorDefaultValue.Value, Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue)
        Me.UltraGrid1.DisplayLayout.Override.FilterOperatorDefaultValue = filterOperatorDefaultValue

    End Sub

    ''' <summary>
    ''' Copies the prompt text on every change, so the filter row's prompt follows the editor as the
    ''' user types.
    ''' </summary>
    Private Sub UltraTextEditorFilterRowPrompt_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles ultraTextEditorFilterRowPrompt.ValueChanged

        Dim filterRowPromot As String = ultraTextEditorFilterRowPrompt.Text
        Me.UltraGrid1.DisplayLayout.Override.FilterRowPrompt = filterRowPromot

    End Sub

    ''' <summary>
    ''' Every per-column handler follows this pattern: cast the value first, then apply it only when
    ''' a column is selected, so changes made while nothing is selected are discarded.
    ''' </summary>
    Private Sub UltraComboEditorColumnFilterOperandStyle_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles ultraComboEditorColumnFilterOperandStyle.ValueChanged

        Dim filterOperandStyle As Infragistics.Win.UltraWinGrid.FilterOperandStyle = CType(ultraComboEditorColumnFilterOperandStyle.Value, Infragistics.Win.UltraWinGrid.FilterOperandStyle)
        ' SelectedColumn is read twice here; both reads return the same column because nothing
        ' between them changes the selection.
        If Not Me.SelectedColumn Is Nothing Then
            Me.SelectedColumn.FilterOperandStyle = filterOperandStyle
        End If

    End Sub

    Private Sub UltraComboEditorColumnFilterEvaluationTrigger_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles ultraComboEditorColumnFilterEvaluationTrigger.ValueChanged

        Dim filterEvaluationTrigger As Infragistics.Win.UltraWinGrid.FilterEvaluationTrigger = CType(ultraComboEditorColumnFilterEvaluationTrigger.Value, Infragistics.Win.UltraWinGrid.FilterEvaluationTrigger)
        If Not Me.SelectedColumn Is Nothing Then
            Me.SelectedColumn.FilterEvaluationTrigger = filterEvaluationTrigger
        End If

    End Sub

    Private Sub UltraComboEditorColumnFilterOperatorLocation_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles ultraComboEditorColumnFilterOperatorLocation.ValueChanged

        Dim filterOperatorLocation As Infragistics.Win.UltraWinGrid.FilterOperatorLocation = CType(ultraComboEditorColumnFilterOperatorLocation.Value, Infragistics.Win.UltraWinGrid.FilterOperatorLocation)
        If Not Me.SelectedColumn Is Nothing Then
            Me.SelectedColumn.FilterOperatorLocation = filterOperatorLocation
        End If

    End Sub

    Private Sub UltraComboEditorColumnFilterOperatorDropDownItems_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles ultraComboEditorColumnFilterOperatorDropDownItems.ValueChanged

        Dim filterOperatorDropDownItems As Infragistics.Win.UltraWinGrid.FilterOperatorDropDownItems = CType(ultraComboEditorColumnFilterOperatorDropDownItems.Value, Infragistics.Win.UltraWinGrid.FilterOperatorDropDownItems)
        If Not Me.SelectedColumn Is Nothing Then
            Me.SelectedColumn.FilterOperatorDropDownItems = filterOperatorDropDownItems
        End If

    End Sub

    Private Sub UltraComboEditorColumnFilterOperatorDefaultValue_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles ultraComboEditorColumnFilterOperatorDefaultValue.ValueChanged

        Dim filterOperatorDefaultValue As Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue = CType(ultraComboEditorColumnFilterOperatorDefaultValue.Value, Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue)
        If Not Me.SelectedColumn Is Nothing Then
            Me.SelectedColumn.FilterOperatorDefaultValue = filterOperatorDefaultValue
        End If

    End Sub

    ''' <summary>
    ''' Switches the whole layout between SingleBand and MultiBand display; the checkbox is the only
    ''' state consulted, so any other view style is replaced by one of these two.
    ''' </summary>
    Private Sub UltraCheckEditorSingleBand_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ultraCheckEditorSingleBand.CheckedChanged
        If Me.ultraCheckEditorSingleBand.Checked Then
            Me.UltraGrid1.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Else
            Me.UltraGrid1.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.MultiBand
        End If
    End Sub

    ''' <summary>
    ''' Each border style handler casts the combo's value to UIElementBorderStyle and writes it to
    ''' its own override property; the three that follow differ only in the target property.
    ''' </summary>
    Private Sub UltraComboEditorFilterRowBorderStyle_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ultraComboEditorFilterRowBorderStyle.ValueChanged
        Dim setting As Infragistics.Win.UIElementBorderStyle = CType(ultraComboEditorFilterRowBorderStyle.Value, Infragistics.Win.UIElementBorderStyle)
        Me.UltraGrid1.DisplayLayout.Override.BorderStyleFilterRow = setting
    End Sub

    Private Sub UltraComboEditorFilterCellBorderStyle_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ultraComboEditorFilterCellBorderStyle.ValueChanged
        Dim setting As Infragistics.Win.UIElementBorderStyle = CType(ultraComboEditorFilterCellBorderStyle.Value, Infragistics.Win.UIElementBorderStyle)
        Me.UltraGrid1.DisplayLayout.Override.BorderStyleFilterCell = setting

    End Sub

    Private Sub UltraComboEditorFilterOperatorBorderStyle_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ultraComboEditorFilterOperatorBorderStyle.ValueChanged
        Dim setting As Infragistics.Win.UIElementBorderStyle = CType(ultraComboEditorFilterOperatorBorderStyle.Value, Infragistics.Win.UIElementBorderStyle)
        Me.UltraGrid1.DisplayLayout.Override.BorderStyleFilterOperator = setting
    End Sub

    ''' <summary>
    ''' Applies the gap before the filter row; a value that cannot be converted to Integer becomes
    ''' -1, which is also shown back in the editor.
    ''' </summary>
    Private Sub UltraNumericEditorFilterRowSpacingBefore_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ultraNumericEditorFilterRowSpacingBefore.ValueChanged
        Dim value As Object = ultraNumericEditorFilterRowSpacingBefore.Value
        Dim intValue As Integer
        Try
            ' Convert.ToInt32 turns Nothing into 0, so a cleared editor yields 0; a value such as
            ' DBNull or non-numeric text throws and falls to the Catch below.
            intValue = Convert.ToInt32(value)
        Catch
            ' Writing -1 into the editor can raise this handler again, and on that pass -1
            ' converts without error, so it does not repeat.
            intValue = -1
            ' Restore the value so that the user knows what's going on.
            '
            ultraNumericEditorFilterRowSpacingBefore.Value = intValue
        End Try
        ' Whatever was resolved above, either the converted value or -1, is always applied to the
        ' override.
        Me.UltraGrid1.DisplayLayout.Override.FilterRowSpacingBefore = intValue
    End Sub

    ''' <summary>
    ''' Same conversion rule as the spacing-before handler, applied to the gap after the filter row.
    ''' </summary>
    Private Sub UltraNumericEditorFilterRowSpacingAfter_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ultraNumericEditorFilterRowSpacingAfter.ValueChanged
        Dim value As Object = ultraNumericEditorFilterRowSpacingAfter.Value
        Dim intValue As Integer
        Try
            intValue = Convert.ToInt32(value)
        Catch
            intValue = -1
            ' Restore the value so that the user knows what's going on.
            '
            ultraNumericEditorFilterRowSpacingAfter.Value = intValue
        End Try
        Me.UltraGrid1.DisplayLayout.Override.FilterRowSpacingAfter = intValue
    End Sub

    ''' <summary>
    ''' Checking sets the separator flags to exactly FilterRow, and unchecking sets them to None.
    ''' </summary>
    Private Sub UltraCheckEditorSeparator_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ultraCheckEditorSeparator.CheckedChanged
        If Me.ultraCheckEditorSeparator.Checked Then
            Me.UltraGrid1.DisplayLayout.Override.SpecialRowSeparator = Infragistics.Win.UltraWinGrid.SpecialRowSeparator.FilterRow
        Else
            ' None clears every separator flag, not just the FilterRow bit, so any other
            ' special-row separators are turned off as well.
            Me.UltraGrid1.DisplayLayout.Override.SpecialRowSeparator = Infragistics.Win.UltraWinGrid.SpecialRowSeparator.None
        End If

    End Sub

    ''' <summary>
    ''' Same conversion rule as the spacing handlers: Nothing becomes 0, an unconvertible value
    ''' becomes -1 and is shown back in the editor, and the result is always applied as the
    ''' separator height.
    ''' </summary>
    Private Sub UltraNumericEditorSeparatorHeight_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ultraNumericEditorSeparatorHeight.ValueChanged
        Dim value As Object = ultraNumericEditorSeparatorHeight.Value
        Dim intValue As Integer
        Try
            intValue = Convert.ToInt32(value)
        Catch
            intValue = -1
            ' Restore the value so that the user knows what's going on.
            '
            ultraNumericEditorSeparatorHeight.Value = intValue
        End Try

        Me.UltraGrid1.DisplayLayout.Override.SpecialRowSeparatorHeight = intValue
    End Sub

    ''' <summary>
    ''' Writes the chosen border style for the special-row separator drawn under the filter row.
    ''' </summary>
    Private Sub UltraComboEditorSpecialRowSeparatorBorderStyle_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ultraComboEditorSpecialRowSeparatorBorderStyle.ValueChanged
        Dim setting As Infragistics.Win.UIElementBorderStyle = CType(ultraComboEditorSpecialRowSeparatorBorderStyle.Value, Infragistics.Win.UIElementBorderStyle)
        Me.UltraGrid1.DisplayLayout.Override.BorderStyleSpecialRowSeparator = setting
    End Sub
End Class
End Namespace
