' Builds a demo form that shows how Infragistics editors and an UltraGrid look and behave with
' touch support switched on or off. The Load handler applies a style library, binds the combos and
' grid to TestData and sets the starting index of three option combos. Every other handler is
' wired by Handles to one control's event and changes a setting on the editors or on ultraGrid1,
' mostly by flipping it between two fixed values. The flips read the setting's current value
' rather than the checkbox state, so each control and its target stay in step only while they
' start out matching.
#Region " Imports "

Imports Infragistics.Win
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.AppStyling

#End Region ' Imports

Partial Public Class TouchForm

#Region "Private Methods"

    Private Sub TouchForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The style library is loaded first, before any data is bound, so the controls pick up the
        ' app style for the rest of the setup.
        Dim styleLibrary As New GetStyleLibraryMetro()
        Infragistics.Win.AppStyling.StyleManager.Load(styleLibrary.GetIsl())

        ' Each bound control gets its own TestData instance rather than a shared one.
        Me.ultraCombo.DataSource = New TestData()
        Me.ultraCombo.SelectedText = "Select Item"
        Me.ultraComboEditor.DataSource = New TestData()
        Me.ultraComboEditor.DisplayMember = "Computer"
        Me.ultraComboEditor.SelectedIndex = 1
        ' The grid is bound before the three option combos below are set, because their
        ' ValueChanged handlers write to the grid's layout and to Bands(0).
        Me.ultraGrid1.DataSource = New TestData()
        ' These indices are what the ValueChanged handlers cast straight to grid enums, so they
        ' pick the starting card style, fixed row indicator (enum value 1) and row summary mode
        ' (enum value 3).
        Me.ultraComboEditor_SelectCardViewStyle.SelectedIndex = 0
        Me.ultraComboEditor_FixedRowIndicator.SelectedIndex = 1
        Me.ultraComboEditor_EnableSummary.SelectedIndex = 3


        ' The same draw filter type is given to three controls, each with its own instance.
        Me.ultraCheckEditor.DrawFilter = New RemoveFocusRectangle()
        Me.ultraTabControl1.DrawFilter = New RemoveFocusRectangle()
        Me.ultraOptionSet.DrawFilter = New RemoveFocusRectangle()
    End Sub

    Private Sub btnEnableTouch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnableTouch.Click
        ' Toggles from the provider's current state, so the button caption always names the action
        ' the next click will take: after enabling, it shows the disable text.
        Me.ultraTouchProvider1.Enabled = Not Me.ultraTouchProvider1.Enabled
        Me.btnEnableTouch.Text = If(Me.ultraTouchProvider1.Enabled, My.Resources.Button_Disable_Touch, My.Resources.Button_Enable_Touch)
    End Sub

    Private Sub UltraCheckEditor_EnableTouch_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ultraCheckEditor_EnableTouch.CheckedChanged
        ' Unlike the button, this copies Checked directly, so its result does not depend on the
        ' provider's prior state, and it leaves the button caption unchanged.
        Me.ultraTouchProvider1.Enabled = Me.ultraCheckEditor_EnableTouch.Checked
    End Sub

    Private Sub UltraCheckEditor_AddButtonRightLeft_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ultraCheckEditor_AddButtonRightLeft.CheckedChanged

        ' A single EditorButton instance is added to all thirteen editors. Only
        ' ultraCalculatorDropDown's count decides whether to add or remove, so the other twelve
        ' must hold the same number of left buttons. RemoveAt(0) on an empty collection would
        ' throw.
        Dim byLeftButton As New Infragistics.Win.UltraWinEditors.EditorButton()
        ' The Checked value is never read; each event flips the state. With no left buttons it
        ' adds one everywhere, otherwise it removes the first one everywhere.
        If Me.ultraCalculatorDropDown.ButtonsLeft.Count < 1 Then
            Me.ultraCalculatorDropDown.ButtonsLeft.Add(byLeftButton)
            Me.ultraColorPicker.ButtonsLeft.Add(byLeftButton)
            Me.ultraCombo.ButtonsLeft.Add(byLeftButton)
            Me.ultraComboEditor.ButtonsLeft.Add(byLeftButton)
            Me.ultraCurrencyEditor.ButtonsLeft.Add(byLeftButton)
            Me.ultraDateTimeEditor.ButtonsLeft.Add(byLeftButton)
            Me.ultraFontNameEditor.ButtonsLeft.Add(byLeftButton)
            Me.ultraFormattedTextEditor.ButtonsLeft.Add(byLeftButton)
            Me.ultraMaskedEdit.ButtonsLeft.Add(byLeftButton)
            Me.ultraNumericEditor.ButtonsLeft.Add(byLeftButton)
            Me.ultraTextEditor.ButtonsLeft.Add(byLeftButton)
            Me.ultraTimeSpanEditor.ButtonsLeft.Add(byLeftButton)
            Me.ultraTimeZoneEditor.ButtonsLeft.Add(byLeftButton)
        Else
            Me.ultraCalculatorDropDown.ButtonsLeft.RemoveAt(0)
            Me.ultraColorPicker.ButtonsLeft.RemoveAt(0)
            Me.ultraCombo.ButtonsLeft.RemoveAt(0)
            Me.ultraComboEditor.ButtonsLeft.RemoveAt(0)
            Me.ultraCurrencyEditor.ButtonsLeft.RemoveAt(0)
            Me.ultraDateTimeEditor.ButtonsLeft.RemoveAt(0)
            Me.ultraFontNameEditor.ButtonsLeft.RemoveAt(0)
            Me.ultraFormattedTextEditor.ButtonsLeft.RemoveAt(0)
            Me.ultraMaskedEdit.ButtonsLeft.RemoveAt(0)
            Me.ultraNumericEditor.ButtonsLeft.RemoveAt(0)
            Me.ultraTextEditor.ButtonsLeft.RemoveAt(0)
            Me.ultraTimeSpanEditor.ButtonsLeft.RemoveAt(0)
            Me.ultraTimeZoneEditor.ButtonsLeft.RemoveAt(0)
        End If

        ' The right side is decided on its own, from ultraCalculatorDropDown's right-button count,
        ' with the same rule as the left side: add one shared button when empty, otherwise remove
        ' index 0 on all thirteen editors.
        Dim byRightButton As New Infragistics.Win.UltraWinEditors.EditorButton()
        If Me.ultraCalculatorDropDown.ButtonsRight.Count < 1 Then
            Me.ultraCalculatorDropDown.ButtonsRight.Add(byRightButton)
            Me.ultraColorPicker.ButtonsRight.Add(byRightButton)
            Me.ultraCombo.ButtonsRight.Add(byRightButton)
            Me.ultraComboEditor.ButtonsRight.Add(byRightButton)
            Me.ultraCurrencyEditor.ButtonsRight.Add(byRightButton)
            Me.ultraDateTimeEditor.ButtonsRight.Add(byRightButton)
            Me.ultraFontNameEditor.ButtonsRight.Add(byRightButton)
            Me.ultraFormattedTextEditor.ButtonsRight.Add(byRightButton)
            Me.ultraMaskedEdit.ButtonsRight.Add(byRightButton)
            Me.ultraNumericEditor.ButtonsRight.Add(byRightButton)
            Me.ultraTextEditor.ButtonsRight.Add(byRightButton)
            Me.ultraTimeSpanEditor.ButtonsRight.Add(byRightButton)
            Me.ultraTimeZoneEditor.ButtonsRight.Add(byRightButton)
        Else
            Me.ultraCalculatorDropDown.ButtonsRight.RemoveAt(0)
            Me.ultraColorPicker.ButtonsRight.RemoveAt(0)
            Me.ultraCombo.ButtonsRight.RemoveAt(0)
            Me.ultraComboEditor.ButtonsRight.RemoveAt(0)
            Me.ultraCurrencyEditor.ButtonsRight.RemoveAt(0)
            Me.ultraDateTimeEditor.ButtonsRight.RemoveAt(0)
            Me.ultraFontNameEditor.ButtonsRight.RemoveAt(0)
            Me.ultraFormattedTextEditor.ButtonsRight.RemoveAt(0)
            Me.ultraMaskedEdit.ButtonsRight.RemoveAt(0)
            Me.ultraNumericEditor.ButtonsRight.RemoveAt(0)
            Me.ultraTextEditor.ButtonsRight.RemoveAt(0)
            Me.ultraTimeSpanEditor.ButtonsRight.RemoveAt(0)
            Me.ultraTimeZoneEditor.ButtonsRight.RemoveAt(0)
        End If
    End Sub

    Private Sub UltraCheckEditor_AddSpinButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ultraCheckEditor_AddSpinButton.CheckedChanged
        ' Three editors cycle between OnMouseEnter and Always: any value other than OnMouseEnter
        ' becomes OnMouseEnter, and OnMouseEnter becomes Always. Starting from Always, the first
        ' event gives OnMouseEnter and the second gives Always again.
        Me.ultraCurrencyEditor.SpinButtonDisplayStyle = If(Me.ultraCurrencyEditor.SpinButtonDisplayStyle <> ButtonDisplayStyle.OnMouseEnter, ButtonDisplayStyle.OnMouseEnter, ButtonDisplayStyle.Always)
        Me.ultraDateTimeEditor.SpinButtonDisplayStyle = If(Me.ultraDateTimeEditor.SpinButtonDisplayStyle <> ButtonDisplayStyle.OnMouseEnter, ButtonDisplayStyle.OnMouseEnter, ButtonDisplayStyle.Always)
        ' The masked editor uses a different enum, SpinButtonDisplayStyle, and cycles between None
        ' and OnRight instead.
        Me.ultraMaskedEdit.SpinButtonDisplayStyle = If(Me.ultraMaskedEdit.SpinButtonDisplayStyle = SpinButtonDisplayStyle.None, SpinButtonDisplayStyle.OnRight, SpinButtonDisplayStyle.None)
        Me.ultraNumericEditor.SpinButtonDisplayStyle = If(Me.ultraNumericEditor.SpinButtonDisplayStyle <> ButtonDisplayStyle.OnMouseEnter, ButtonDisplayStyle.OnMouseEnter, ButtonDisplayStyle.Always)
    End Sub

    Private Sub UltraOptionSet_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ultraOptionSet.ValueChanged
        ' Only a DataValue whose text is exactly "Red" gives red; any other value gives blue. A
        ' checked item must exist, since CheckedItem is dereferenced without a check.
        Me.ultraLabel_UltraOptionSet.ForeColor = If(Me.ultraOptionSet.CheckedItem.DataValue.ToString() = "Red", Color.Red, Color.Blue)
    End Sub

    Private Sub UltraFontNameEditor_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ultraFontNameEditor.ValueChanged
        ' The selected font name is applied by name to the label's appearance, so the label
        ' previews the chosen font.
        Me.ultraLabel_UltraFontNameEditor.Appearance.FontData.Name = Me.ultraFontNameEditor.Value.ToString()
    End Sub

    Private Sub UltraCheckEditor_RowFiltering_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ultraCheckEditor_RowFiltering.CheckedChanged
        ' Any state other than True becomes True, and True becomes False. The first event after
        ' the Default state therefore turns filtering on.
        Me.ultraGrid1.DisplayLayout.Override.AllowRowFiltering = If(Me.ultraGrid1.DisplayLayout.Override.AllowRowFiltering <> Infragistics.Win.DefaultableBoolean.True, Infragistics.Win.DefaultableBoolean.True, Infragistics.Win.DefaultableBoolean.False)
    End Sub

    Private Sub UltraCheckEditor_EnableFixedHeader_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ultraCheckEditor_EnableFixedHeader.CheckedChanged
        ' This is a plain boolean flip of the layout-wide fixed-header setting.
        Me.ultraGrid1.DisplayLayout.UseFixedHeaders = Not Me.ultraGrid1.DisplayLayout.UseFixedHeaders
    End Sub

    Private Sub UltraCheckEditor_EnableRowSelectors_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ultraCheckEditor_EnableRowSelectors.CheckedChanged
        ' Band 0 cycles between Default and False. If it starts at Default, the first event hides
        ' the row selectors, and the next restores Default.
        Me.ultraGrid1.DisplayLayout.Bands(0).Override.RowSelectors = If(Me.ultraGrid1.DisplayLayout.Bands(0).Override.RowSelectors <> Infragistics.Win.DefaultableBoolean.Default, Infragistics.Win.DefaultableBoolean.Default, Infragistics.Win.DefaultableBoolean.False)
    End Sub

    Private Sub UltraCheckEditor_EnableHeaderCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ultraCheckEditor_EnableHeaderCheckBox.CheckedChanged
        ' Cycles between Always and Default, so turning it off returns to whatever the grid's
        ' default visibility is rather than forcing it hidden.
        Me.ultraGrid1.DisplayLayout.Override.HeaderCheckBoxVisibility = If(Me.ultraGrid1.DisplayLayout.Override.HeaderCheckBoxVisibility <> Infragistics.Win.UltraWinGrid.HeaderCheckBoxVisibility.Always, Infragistics.Win.UltraWinGrid.HeaderCheckBoxVisibility.Always, Infragistics.Win.UltraWinGrid.HeaderCheckBoxVisibility.Default)
    End Sub

    Private Sub UltraCheckEditor_EnableFilterOperator_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ultraCheckEditor_EnableFilterOperator.CheckedChanged
        ' Cycles between FilterRow and Default; the filter row is what exposes the filter operator
        ' UI named by the checkbox.
        Me.ultraGrid1.DisplayLayout.Override.FilterUIType = If(Me.ultraGrid1.DisplayLayout.Override.FilterUIType <> Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow, Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow, Infragistics.Win.UltraWinGrid.FilterUIType.Default)
    End Sub

    Private Sub UltraCheckEditor_EnableColumnChooser_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ultraCheckEditor_EnableColumnChooser.CheckedChanged
        ' Cycles the row selector header style between ColumnChooserButton and Default. This shows
        ' the column chooser button only where row selectors are visible.
        Me.ultraGrid1.DisplayLayout.Override.RowSelectorHeaderStyle = If(Me.ultraGrid1.DisplayLayout.Override.RowSelectorHeaderStyle <> Infragistics.Win.UltraWinGrid.RowSelectorHeaderStyle.ColumnChooserButton, Infragistics.Win.UltraWinGrid.RowSelectorHeaderStyle.ColumnChooserButton, Infragistics.Win.UltraWinGrid.RowSelectorHeaderStyle.Default)
    End Sub

    Private Sub UltraCheckEditor_EnableColumnSwapping_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ultraCheckEditor_EnableColumnSwapping.CheckedChanged
        ' Cycles between WithinGroup and Default, so turning it off falls back to the grid default
        ' rather than disallowing swapping.
        Me.ultraGrid1.DisplayLayout.Override.AllowColSwapping = If(Me.ultraGrid1.DisplayLayout.Override.AllowColSwapping <> Infragistics.Win.UltraWinGrid.AllowColSwapping.WithinGroup, Infragistics.Win.UltraWinGrid.AllowColSwapping.WithinGroup, Infragistics.Win.UltraWinGrid.AllowColSwapping.Default)
    End Sub

    Private Sub UltraCheckEditor_ExpansionIndicator_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ultraCheckEditor_ExpansionIndicator.CheckedChanged
        ' Cycles between Always and CheckOnExpand rather than to Default.
        Me.ultraGrid1.DisplayLayout.Override.ExpansionIndicator = If(Me.ultraGrid1.DisplayLayout.Override.ExpansionIndicator <> Infragistics.Win.UltraWinGrid.ShowExpansionIndicator.Always, Infragistics.Win.UltraWinGrid.ShowExpansionIndicator.Always, Infragistics.Win.UltraWinGrid.ShowExpansionIndicator.CheckOnExpand)
    End Sub

    Private Sub UltraCheckEditor_RowSelectorEditTemplate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ultraCheckEditor_RowSelectorEditTemplate.CheckedChanged
        ' Cycles between RowSelectorImage and None, so turning it off removes the row edit
        ' template entry point entirely.
        Me.ultraGrid1.DisplayLayout.Override.RowEditTemplateUIType = If(Me.ultraGrid1.DisplayLayout.Override.RowEditTemplateUIType <> Infragistics.Win.UltraWinGrid.RowEditTemplateUIType.RowSelectorImage, Infragistics.Win.UltraWinGrid.RowEditTemplateUIType.RowSelectorImage, Infragistics.Win.UltraWinGrid.RowEditTemplateUIType.None)
    End Sub

    Private Sub UltraCheckEditor_SwitchToCardView_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ultraCheckEditor_SwitchToCardView.CheckedChanged
        ' Flips card view on band 0 only; the card style chosen in
        ' ultraComboEditor_SelectCardViewStyle applies while this is on.
        Me.ultraGrid1.DisplayLayout.Bands(0).CardView = Not Me.ultraGrid1.DisplayLayout.Bands(0).CardView
    End Sub

    Private Sub UltraComboEditor_FixedRowIndicator_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ultraComboEditor_FixedRowIndicator.ValueChanged
        Dim comboEditor As Infragistics.Win.UltraWinEditors.UltraComboEditor = Me.ultraComboEditor_FixedRowIndicator
        ' Skips the update while nothing is selected, so a cleared combo leaves the grid's current
        ' indicator in place.
        If comboEditor IsNot Nothing AndAlso comboEditor.SelectedItem IsNot Nothing Then
            ' The list position is cast straight to the enum, so the combo's items must be in enum
            ' value order: index 1, set at load, gives the enum member whose value is 1.
            Me.ultraGrid1.DisplayLayout.Override.FixedRowIndicator = CType(comboEditor.SelectedIndex, Infragistics.Win.UltraWinGrid.FixedRowIndicator)
        End If
    End Sub

    Private Sub UltraComboEditor_SelectCardViewStyle_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ultraComboEditor_SelectCardViewStyle.ValueChanged
        Dim comboEditor As Infragistics.Win.UltraWinEditors.UltraComboEditor = Me.ultraComboEditor_SelectCardViewStyle
        ' Only the field is checked, not the selection; the raw SelectedIndex is cast to
        ' CardStyle, so item order must match CardStyle's values, and index 0 at load gives the
        ' member with value 0.
        If comboEditor IsNot Nothing Then
            Me.ultraGrid1.DisplayLayout.Bands(0).CardSettings.Style = CType(comboEditor.SelectedIndex, Infragistics.Win.UltraWinGrid.CardStyle)
        End If
    End Sub

    Private Sub UltraComboEditor_EnableSummary_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ultraComboEditor_EnableSummary.ValueChanged
        Dim comboEditor As Infragistics.Win.UltraWinEditors.UltraComboEditor = Me.ultraComboEditor_EnableSummary
        If comboEditor IsNot Nothing Then
            ' As with the card style, the index becomes the enum value directly: index 3, set at
            ' load, gives the AllowRowSummaries member whose value is 3.
            Me.ultraGrid1.DisplayLayout.Override.AllowRowSummaries = CType(comboEditor.SelectedIndex, Infragistics.Win.UltraWinGrid.AllowRowSummaries)
        End If
    End Sub

#End Region ' Private Methods

#Region "Constructor"

    ''' <summary>
    ''' InitializeComponent must run here, before Load, because every handler above reads controls
    ''' that it creates.
    ''' </summary>
    Public Sub New()

        ' Initializes component
        InitializeComponent()

    End Sub

#End Region ' Constructor

End Class
