<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TouchForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TouchForm))
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DateButton1 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton()
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem3 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem4 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem5 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem6 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem7 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem8 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem9 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem10 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem11 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem12 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem13 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem14 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem15 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("TestDataItem", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Computer", -1, Nothing, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Ascending, False)
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Price")
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PurchaseDate")
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Me.ultraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.splitContainer3 = New System.Windows.Forms.SplitContainer()
        Me.ultraPanel1 = New Infragistics.Win.Misc.UltraPanel()
        Me.ultraCheckEditor_EnableTouch = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.ultraCheckEditor_AddSpinButton = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.ultraCheckEditor_AddButtonRightLeft = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.splitContainer4 = New System.Windows.Forms.SplitContainer()
        Me.ultraDateTimeEditor = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.ultraLabel_UltraDateTimeEditor = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraCurrencyEditor = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.ultraLabel_UltraCurrencyEditor = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraComboEditor = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ultraLabel_UltraComboEditor = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraCombo = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.ultraLabel_UltraCombo = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraColorPicker = New Infragistics.Win.UltraWinEditors.UltraColorPicker()
        Me.ultraLabel_UltraColorPicker = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraCheckEditor = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.ultraLabel_UltraCheckEditor = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraCalendarCombo = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo()
        Me.ultraLabel_UltraCalendarCombo = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraLabel_UltraCalculatorDropDown = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraCalculatorDropDown = New Infragistics.Win.UltraWinEditors.UltraWinCalc.UltraCalculatorDropDown()
        Me.ultraTimeZoneEditor = New Infragistics.Win.UltraWinEditors.UltraTimeZoneEditor()
        Me.ultraLabel_UltraFontNameEditor = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraTimeSpanEditor = New Infragistics.Win.UltraWinEditors.UltraTimeSpanEditor()
        Me.ultraLabel_UltraFormattedTextEditor = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraTextEditor = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.ultraLabel_UltraMaskedEdit = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraOptionSet = New Infragistics.Win.UltraWinEditors.UltraOptionSet()
        Me.ultraLabel_UltraNumericEditor = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraNumericEditor = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.ultraLabel_UltraOptionSet = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraMaskedEdit = New Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit()
        Me.ultraLabel_UltraTextEditor = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraFormattedTextEditor = New Infragistics.Win.FormattedLinkLabel.UltraFormattedTextEditor()
        Me.ultraLabel_UltraTimeSpanEditor = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraFontNameEditor = New Infragistics.Win.UltraWinEditors.UltraFontNameEditor()
        Me.ultraLabel_UltraTimeZoneEditor = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.splitContainer5 = New System.Windows.Forms.SplitContainer()
        Me.ultraPanel4 = New Infragistics.Win.Misc.UltraPanel()
        Me.ultraCheckEditor_RowFiltering = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.ultraCheckEditor_SwitchToCardView = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.ultraCheckEditor_RowSelectorEditTemplate = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.ultraCheckEditor_EnableColumnSwapping = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.ultraCheckEditor_ExpansionIndicator = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.ultraCheckEditor_EnableFixedHeader = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.ultraCheckEditor_EnableRowSelectors = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.ultraCheckEditor_EnableHeaderCheckBox = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.ultraCheckEditor_EnableFilterOperator = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.ultraCheckEditor_EnableColumnChooser = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.splitContainer6 = New System.Windows.Forms.SplitContainer()
        Me.ultraLabel_EnableSummary = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraComboEditor_EnableSummary = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ultraLabel_CardViewStyle = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraComboEditor_SelectCardViewStyle = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ultraComboEditor_FixedRowIndicator = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ultraLabel_FixedRowIndicator = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.splitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.splitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.ultraPanel2 = New Infragistics.Win.Misc.UltraPanel()
        Me.btnEnableTouch = New Infragistics.Win.Misc.UltraButton()
        Me.ultraPanel3 = New Infragistics.Win.Misc.UltraPanel()
        Me.ultraLabel_SampleDescription = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraTabControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.ultraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.ultraTouchProvider1 = New Infragistics.Win.Touch.UltraTouchProvider(Me.components)
        Me.ultraTabPageControl1.SuspendLayout()
        CType(Me.splitContainer3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.splitContainer3.Panel1.SuspendLayout()
        Me.splitContainer3.Panel2.SuspendLayout()
        Me.splitContainer3.SuspendLayout()
        Me.ultraPanel1.ClientArea.SuspendLayout()
        Me.ultraPanel1.SuspendLayout()
        CType(Me.ultraCheckEditor_EnableTouch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraCheckEditor_AddSpinButton, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraCheckEditor_AddButtonRightLeft, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.splitContainer4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.splitContainer4.Panel1.SuspendLayout()
        Me.splitContainer4.Panel2.SuspendLayout()
        Me.splitContainer4.SuspendLayout()
        CType(Me.ultraDateTimeEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraCurrencyEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraComboEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraCombo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraColorPicker, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraCheckEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraCalendarCombo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraCalculatorDropDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraTimeZoneEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraTimeSpanEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraTextEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraOptionSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraNumericEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraFontNameEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraTabPageControl2.SuspendLayout()
        CType(Me.splitContainer5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.splitContainer5.Panel1.SuspendLayout()
        Me.splitContainer5.Panel2.SuspendLayout()
        Me.splitContainer5.SuspendLayout()
        Me.ultraPanel4.ClientArea.SuspendLayout()
        Me.ultraPanel4.SuspendLayout()
        CType(Me.ultraCheckEditor_RowFiltering, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraCheckEditor_SwitchToCardView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraCheckEditor_RowSelectorEditTemplate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraCheckEditor_EnableColumnSwapping, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraCheckEditor_ExpansionIndicator, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraCheckEditor_EnableFixedHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraCheckEditor_EnableRowSelectors, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraCheckEditor_EnableHeaderCheckBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraCheckEditor_EnableFilterOperator, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraCheckEditor_EnableColumnChooser, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.splitContainer6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.splitContainer6.Panel1.SuspendLayout()
        Me.splitContainer6.Panel2.SuspendLayout()
        Me.splitContainer6.SuspendLayout()
        CType(Me.ultraComboEditor_EnableSummary, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraComboEditor_SelectCardViewStyle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraComboEditor_FixedRowIndicator, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.splitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.splitContainer1.Panel1.SuspendLayout()
        Me.splitContainer1.Panel2.SuspendLayout()
        Me.splitContainer1.SuspendLayout()
        CType(Me.splitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.splitContainer2.Panel1.SuspendLayout()
        Me.splitContainer2.Panel2.SuspendLayout()
        Me.splitContainer2.SuspendLayout()
        Me.ultraPanel2.ClientArea.SuspendLayout()
        Me.ultraPanel2.SuspendLayout()
        Me.ultraPanel3.ClientArea.SuspendLayout()
        Me.ultraPanel3.SuspendLayout()
        CType(Me.ultraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraTabControl1.SuspendLayout()
        CType(Me.ultraTouchProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ultraTabPageControl1
        '
        Me.ultraTabPageControl1.Controls.Add(Me.splitContainer3)
        resources.ApplyResources(Me.ultraTabPageControl1, "ultraTabPageControl1")
        Me.ultraTabPageControl1.Name = "ultraTabPageControl1"
        '
        'splitContainer3
        '
        resources.ApplyResources(Me.splitContainer3, "splitContainer3")
        Me.splitContainer3.Name = "splitContainer3"
        '
        'splitContainer3.Panel1
        '
        Me.splitContainer3.Panel1.Controls.Add(Me.ultraPanel1)
        '
        'splitContainer3.Panel2
        '
        Me.splitContainer3.Panel2.Controls.Add(Me.splitContainer4)
        '
        'ultraPanel1
        '
        '
        'ultraPanel1.ClientArea
        '
        Me.ultraPanel1.ClientArea.Controls.Add(Me.ultraCheckEditor_EnableTouch)
        Me.ultraPanel1.ClientArea.Controls.Add(Me.ultraCheckEditor_AddSpinButton)
        Me.ultraPanel1.ClientArea.Controls.Add(Me.ultraCheckEditor_AddButtonRightLeft)
        resources.ApplyResources(Me.ultraPanel1, "ultraPanel1")
        Me.ultraPanel1.Name = "ultraPanel1"
        '
        'ultraCheckEditor_EnableTouch
        '
        resources.ApplyResources(Me.ultraCheckEditor_EnableTouch, "ultraCheckEditor_EnableTouch")
        Me.ultraCheckEditor_EnableTouch.BackColor = System.Drawing.Color.Transparent
        Me.ultraCheckEditor_EnableTouch.BackColorInternal = System.Drawing.Color.Transparent
        Me.ultraCheckEditor_EnableTouch.Checked = True
        Me.ultraCheckEditor_EnableTouch.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ultraCheckEditor_EnableTouch.Name = "ultraCheckEditor_EnableTouch"
        '
        'ultraCheckEditor_AddSpinButton
        '
        resources.ApplyResources(Me.ultraCheckEditor_AddSpinButton, "ultraCheckEditor_AddSpinButton")
        Me.ultraCheckEditor_AddSpinButton.BackColor = System.Drawing.Color.Transparent
        Me.ultraCheckEditor_AddSpinButton.BackColorInternal = System.Drawing.Color.Transparent
        Me.ultraCheckEditor_AddSpinButton.Name = "ultraCheckEditor_AddSpinButton"
        '
        'ultraCheckEditor_AddButtonRightLeft
        '
        resources.ApplyResources(Me.ultraCheckEditor_AddButtonRightLeft, "ultraCheckEditor_AddButtonRightLeft")
        Me.ultraCheckEditor_AddButtonRightLeft.BackColor = System.Drawing.Color.Transparent
        Me.ultraCheckEditor_AddButtonRightLeft.BackColorInternal = System.Drawing.Color.Transparent
        Me.ultraCheckEditor_AddButtonRightLeft.Name = "ultraCheckEditor_AddButtonRightLeft"
        '
        'splitContainer4
        '
        resources.ApplyResources(Me.splitContainer4, "splitContainer4")
        Me.splitContainer4.Name = "splitContainer4"
        '
        'splitContainer4.Panel1
        '
        Me.splitContainer4.Panel1.Controls.Add(Me.ultraDateTimeEditor)
        Me.splitContainer4.Panel1.Controls.Add(Me.ultraLabel_UltraDateTimeEditor)
        Me.splitContainer4.Panel1.Controls.Add(Me.ultraCurrencyEditor)
        Me.splitContainer4.Panel1.Controls.Add(Me.ultraLabel_UltraCurrencyEditor)
        Me.splitContainer4.Panel1.Controls.Add(Me.ultraComboEditor)
        Me.splitContainer4.Panel1.Controls.Add(Me.ultraLabel_UltraComboEditor)
        Me.splitContainer4.Panel1.Controls.Add(Me.ultraCombo)
        Me.splitContainer4.Panel1.Controls.Add(Me.ultraLabel_UltraCombo)
        Me.splitContainer4.Panel1.Controls.Add(Me.ultraColorPicker)
        Me.splitContainer4.Panel1.Controls.Add(Me.ultraLabel_UltraColorPicker)
        Me.splitContainer4.Panel1.Controls.Add(Me.ultraCheckEditor)
        Me.splitContainer4.Panel1.Controls.Add(Me.ultraLabel_UltraCheckEditor)
        Me.splitContainer4.Panel1.Controls.Add(Me.ultraCalendarCombo)
        Me.splitContainer4.Panel1.Controls.Add(Me.ultraLabel_UltraCalendarCombo)
        Me.splitContainer4.Panel1.Controls.Add(Me.ultraLabel_UltraCalculatorDropDown)
        Me.splitContainer4.Panel1.Controls.Add(Me.ultraCalculatorDropDown)
        '
        'splitContainer4.Panel2
        '
        Me.splitContainer4.Panel2.Controls.Add(Me.ultraTimeZoneEditor)
        Me.splitContainer4.Panel2.Controls.Add(Me.ultraLabel_UltraFontNameEditor)
        Me.splitContainer4.Panel2.Controls.Add(Me.ultraTimeSpanEditor)
        Me.splitContainer4.Panel2.Controls.Add(Me.ultraLabel_UltraFormattedTextEditor)
        Me.splitContainer4.Panel2.Controls.Add(Me.ultraTextEditor)
        Me.splitContainer4.Panel2.Controls.Add(Me.ultraLabel_UltraMaskedEdit)
        Me.splitContainer4.Panel2.Controls.Add(Me.ultraOptionSet)
        Me.splitContainer4.Panel2.Controls.Add(Me.ultraLabel_UltraNumericEditor)
        Me.splitContainer4.Panel2.Controls.Add(Me.ultraNumericEditor)
        Me.splitContainer4.Panel2.Controls.Add(Me.ultraLabel_UltraOptionSet)
        Me.splitContainer4.Panel2.Controls.Add(Me.ultraMaskedEdit)
        Me.splitContainer4.Panel2.Controls.Add(Me.ultraLabel_UltraTextEditor)
        Me.splitContainer4.Panel2.Controls.Add(Me.ultraFormattedTextEditor)
        Me.splitContainer4.Panel2.Controls.Add(Me.ultraLabel_UltraTimeSpanEditor)
        Me.splitContainer4.Panel2.Controls.Add(Me.ultraFontNameEditor)
        Me.splitContainer4.Panel2.Controls.Add(Me.ultraLabel_UltraTimeZoneEditor)
        '
        'ultraDateTimeEditor
        '
        Me.ultraDateTimeEditor.DateTime = New Date(2012, 12, 6, 0, 0, 0, 0)
        resources.ApplyResources(Me.ultraDateTimeEditor, "ultraDateTimeEditor")
        Me.ultraDateTimeEditor.Name = "ultraDateTimeEditor"
        Me.ultraDateTimeEditor.Value = New Date(2012, 12, 6, 0, 0, 0, 0)
        '
        'ultraLabel_UltraDateTimeEditor
        '
        resources.ApplyResources(Me.ultraLabel_UltraDateTimeEditor, "ultraLabel_UltraDateTimeEditor")
        Me.ultraLabel_UltraDateTimeEditor.Name = "ultraLabel_UltraDateTimeEditor"
        '
        'ultraCurrencyEditor
        '
        resources.ApplyResources(Me.ultraCurrencyEditor, "ultraCurrencyEditor")
        Me.ultraCurrencyEditor.Name = "ultraCurrencyEditor"
        '
        'ultraLabel_UltraCurrencyEditor
        '
        resources.ApplyResources(Me.ultraLabel_UltraCurrencyEditor, "ultraLabel_UltraCurrencyEditor")
        Me.ultraLabel_UltraCurrencyEditor.Name = "ultraLabel_UltraCurrencyEditor"
        '
        'ultraComboEditor
        '
        resources.ApplyResources(Me.ultraComboEditor, "ultraComboEditor")
        Me.ultraComboEditor.Name = "ultraComboEditor"
        '
        'ultraLabel_UltraComboEditor
        '
        resources.ApplyResources(Me.ultraLabel_UltraComboEditor, "ultraLabel_UltraComboEditor")
        Me.ultraLabel_UltraComboEditor.Name = "ultraLabel_UltraComboEditor"
        '
        'ultraCombo
        '
        Appearance1.BackColor = System.Drawing.SystemColors.Window
        Appearance1.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ultraCombo.DisplayLayout.Appearance = Appearance1
        Me.ultraCombo.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ultraCombo.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.False
        Appearance2.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance2.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance2.BorderColor = System.Drawing.SystemColors.Window
        Me.ultraCombo.DisplayLayout.GroupByBox.Appearance = Appearance2
        Appearance3.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ultraCombo.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance3
        Me.ultraCombo.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance4.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance4.BackColor2 = System.Drawing.SystemColors.Control
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Appearance4.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ultraCombo.DisplayLayout.GroupByBox.PromptAppearance = Appearance4
        Me.ultraCombo.DisplayLayout.MaxColScrollRegions = 1
        Me.ultraCombo.DisplayLayout.MaxRowScrollRegions = 1
        Appearance5.BackColor = System.Drawing.SystemColors.Window
        Appearance5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ultraCombo.DisplayLayout.Override.ActiveCellAppearance = Appearance5
        Appearance6.BackColor = System.Drawing.SystemColors.Highlight
        Appearance6.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ultraCombo.DisplayLayout.Override.ActiveRowAppearance = Appearance6
        Me.ultraCombo.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ultraCombo.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance7.BackColor = System.Drawing.SystemColors.Window
        Me.ultraCombo.DisplayLayout.Override.CardAreaAppearance = Appearance7
        Appearance8.BorderColor = System.Drawing.Color.Silver
        Appearance8.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ultraCombo.DisplayLayout.Override.CellAppearance = Appearance8
        Me.ultraCombo.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.ultraCombo.DisplayLayout.Override.CellPadding = 0
        Appearance9.BackColor = System.Drawing.SystemColors.Control
        Appearance9.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance9.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Appearance9.BorderColor = System.Drawing.SystemColors.Window
        Me.ultraCombo.DisplayLayout.Override.GroupByRowAppearance = Appearance9
        Me.ultraCombo.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ultraCombo.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance10.BackColor = System.Drawing.SystemColors.Window
        Appearance10.BorderColor = System.Drawing.Color.Silver
        Me.ultraCombo.DisplayLayout.Override.RowAppearance = Appearance10
        Me.ultraCombo.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
        Appearance11.BackColor = System.Drawing.SystemColors.ControlLight
        resources.ApplyResources(Appearance11, "Appearance11")
        Me.ultraCombo.DisplayLayout.Override.TemplateAddRowAppearance = Appearance11
        Me.ultraCombo.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ultraCombo.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ultraCombo.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        resources.ApplyResources(Me.ultraCombo, "ultraCombo")
        Me.ultraCombo.Name = "ultraCombo"
        '
        'ultraLabel_UltraCombo
        '
        resources.ApplyResources(Me.ultraLabel_UltraCombo, "ultraLabel_UltraCombo")
        Me.ultraLabel_UltraCombo.Name = "ultraLabel_UltraCombo"
        '
        'ultraColorPicker
        '
        resources.ApplyResources(Me.ultraColorPicker, "ultraColorPicker")
        Me.ultraColorPicker.Name = "ultraColorPicker"
        '
        'ultraLabel_UltraColorPicker
        '
        resources.ApplyResources(Me.ultraLabel_UltraColorPicker, "ultraLabel_UltraColorPicker")
        Me.ultraLabel_UltraColorPicker.Name = "ultraLabel_UltraColorPicker"
        '
        'ultraCheckEditor
        '
        resources.ApplyResources(Me.ultraCheckEditor, "ultraCheckEditor")
        Appearance12.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Me.ultraCheckEditor.CheckedAppearance = Appearance12
        Me.ultraCheckEditor.Name = "ultraCheckEditor"
        '
        'ultraLabel_UltraCheckEditor
        '
        resources.ApplyResources(Me.ultraLabel_UltraCheckEditor, "ultraLabel_UltraCheckEditor")
        Me.ultraLabel_UltraCheckEditor.Name = "ultraLabel_UltraCheckEditor"
        '
        'ultraCalendarCombo
        '
        Me.ultraCalendarCombo.DateButtons.Add(DateButton1)
        resources.ApplyResources(Me.ultraCalendarCombo, "ultraCalendarCombo")
        Me.ultraCalendarCombo.Name = "ultraCalendarCombo"
        Me.ultraCalendarCombo.NonAutoSizeHeight = 39
        Me.ultraCalendarCombo.Value = New Date(2012, 12, 6, 0, 0, 0, 0)
        '
        'ultraLabel_UltraCalendarCombo
        '
        resources.ApplyResources(Me.ultraLabel_UltraCalendarCombo, "ultraLabel_UltraCalendarCombo")
        Me.ultraLabel_UltraCalendarCombo.Name = "ultraLabel_UltraCalendarCombo"
        '
        'ultraLabel_UltraCalculatorDropDown
        '
        resources.ApplyResources(Me.ultraLabel_UltraCalculatorDropDown, "ultraLabel_UltraCalculatorDropDown")
        Me.ultraLabel_UltraCalculatorDropDown.Name = "ultraLabel_UltraCalculatorDropDown"
        '
        'ultraCalculatorDropDown
        '
        resources.ApplyResources(Me.ultraCalculatorDropDown, "ultraCalculatorDropDown")
        Me.ultraCalculatorDropDown.Name = "ultraCalculatorDropDown"
        '
        'ultraTimeZoneEditor
        '
        Me.ultraTimeZoneEditor.DropDownStyle = Infragistics.Win.DropDownStyle.Default
        resources.ApplyResources(Me.ultraTimeZoneEditor, "ultraTimeZoneEditor")
        Me.ultraTimeZoneEditor.Name = "ultraTimeZoneEditor"
        '
        'ultraLabel_UltraFontNameEditor
        '
        resources.ApplyResources(Me.ultraLabel_UltraFontNameEditor, "ultraLabel_UltraFontNameEditor")
        Me.ultraLabel_UltraFontNameEditor.Name = "ultraLabel_UltraFontNameEditor"
        '
        'ultraTimeSpanEditor
        '
        resources.ApplyResources(Me.ultraTimeSpanEditor, "ultraTimeSpanEditor")
        Me.ultraTimeSpanEditor.Name = "ultraTimeSpanEditor"
        Me.ultraTimeSpanEditor.TimeSpan = System.TimeSpan.Parse("1.00:00:00")
        '
        'ultraLabel_UltraFormattedTextEditor
        '
        resources.ApplyResources(Me.ultraLabel_UltraFormattedTextEditor, "ultraLabel_UltraFormattedTextEditor")
        Me.ultraLabel_UltraFormattedTextEditor.Name = "ultraLabel_UltraFormattedTextEditor"
        '
        'ultraTextEditor
        '
        resources.ApplyResources(Me.ultraTextEditor, "ultraTextEditor")
        Me.ultraTextEditor.Name = "ultraTextEditor"
        '
        'ultraLabel_UltraMaskedEdit
        '
        resources.ApplyResources(Me.ultraLabel_UltraMaskedEdit, "ultraLabel_UltraMaskedEdit")
        Me.ultraLabel_UltraMaskedEdit.Name = "ultraLabel_UltraMaskedEdit"
        '
        'ultraOptionSet
        '
        Me.ultraOptionSet.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        ValueListItem1.DataValue = "Red"
        resources.ApplyResources(ValueListItem1, "valueListItem285")
        ValueListItem1.Tag = "Red"
        ValueListItem1.ForceApplyResources = ""
        ValueListItem2.DataValue = "Blue"
        resources.ApplyResources(ValueListItem2, "valueListItem286")
        ValueListItem2.Tag = "Blue"
        ValueListItem2.ForceApplyResources = ""
        Me.ultraOptionSet.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2})
        resources.ApplyResources(Me.ultraOptionSet, "ultraOptionSet")
        Me.ultraOptionSet.MinColumnWidth = 110
        Me.ultraOptionSet.Name = "ultraOptionSet"
        '
        'ultraLabel_UltraNumericEditor
        '
        resources.ApplyResources(Me.ultraLabel_UltraNumericEditor, "ultraLabel_UltraNumericEditor")
        Me.ultraLabel_UltraNumericEditor.Name = "ultraLabel_UltraNumericEditor"
        '
        'ultraNumericEditor
        '
        resources.ApplyResources(Me.ultraNumericEditor, "ultraNumericEditor")
        Me.ultraNumericEditor.Name = "ultraNumericEditor"
        '
        'ultraLabel_UltraOptionSet
        '
        resources.ApplyResources(Me.ultraLabel_UltraOptionSet, "ultraLabel_UltraOptionSet")
        Me.ultraLabel_UltraOptionSet.Name = "ultraLabel_UltraOptionSet"
        '
        'ultraMaskedEdit
        '
        Me.ultraMaskedEdit.EditAs = Infragistics.Win.UltraWinMaskedEdit.EditAsType.Time
        resources.ApplyResources(Me.ultraMaskedEdit, "ultraMaskedEdit")
        Me.ultraMaskedEdit.Name = "ultraMaskedEdit"
        Me.ultraMaskedEdit.NonAutoSizeHeight = 20
        Me.ultraMaskedEdit.SpinIncrement = 1UI
        Me.ultraMaskedEdit.SpinWrap = True
        '
        'ultraLabel_UltraTextEditor
        '
        resources.ApplyResources(Me.ultraLabel_UltraTextEditor, "ultraLabel_UltraTextEditor")
        Me.ultraLabel_UltraTextEditor.Name = "ultraLabel_UltraTextEditor"
        '
        'ultraFormattedTextEditor
        '
        resources.ApplyResources(Me.ultraFormattedTextEditor, "ultraFormattedTextEditor")
        Me.ultraFormattedTextEditor.Name = "ultraFormattedTextEditor"
        '
        'ultraLabel_UltraTimeSpanEditor
        '
        resources.ApplyResources(Me.ultraLabel_UltraTimeSpanEditor, "ultraLabel_UltraTimeSpanEditor")
        Me.ultraLabel_UltraTimeSpanEditor.Name = "ultraLabel_UltraTimeSpanEditor"
        '
        'ultraFontNameEditor
        '
        resources.ApplyResources(Me.ultraFontNameEditor, "ultraFontNameEditor")
        Me.ultraFontNameEditor.Name = "ultraFontNameEditor"
        '
        'ultraLabel_UltraTimeZoneEditor
        '
        resources.ApplyResources(Me.ultraLabel_UltraTimeZoneEditor, "ultraLabel_UltraTimeZoneEditor")
        Me.ultraLabel_UltraTimeZoneEditor.Name = "ultraLabel_UltraTimeZoneEditor"
        '
        'ultraTabPageControl2
        '
        Me.ultraTabPageControl2.Controls.Add(Me.splitContainer5)
        resources.ApplyResources(Me.ultraTabPageControl2, "ultraTabPageControl2")
        Me.ultraTabPageControl2.Name = "ultraTabPageControl2"
        '
        'splitContainer5
        '
        resources.ApplyResources(Me.splitContainer5, "splitContainer5")
        Me.splitContainer5.Name = "splitContainer5"
        '
        'splitContainer5.Panel1
        '
        Me.splitContainer5.Panel1.Controls.Add(Me.ultraPanel4)
        '
        'splitContainer5.Panel2
        '
        Me.splitContainer5.Panel2.Controls.Add(Me.splitContainer6)
        '
        'ultraPanel4
        '
        '
        'ultraPanel4.ClientArea
        '
        Me.ultraPanel4.ClientArea.Controls.Add(Me.ultraCheckEditor_RowFiltering)
        Me.ultraPanel4.ClientArea.Controls.Add(Me.ultraCheckEditor_SwitchToCardView)
        Me.ultraPanel4.ClientArea.Controls.Add(Me.ultraCheckEditor_RowSelectorEditTemplate)
        Me.ultraPanel4.ClientArea.Controls.Add(Me.ultraCheckEditor_EnableColumnSwapping)
        Me.ultraPanel4.ClientArea.Controls.Add(Me.ultraCheckEditor_ExpansionIndicator)
        Me.ultraPanel4.ClientArea.Controls.Add(Me.ultraCheckEditor_EnableFixedHeader)
        Me.ultraPanel4.ClientArea.Controls.Add(Me.ultraCheckEditor_EnableRowSelectors)
        Me.ultraPanel4.ClientArea.Controls.Add(Me.ultraCheckEditor_EnableHeaderCheckBox)
        Me.ultraPanel4.ClientArea.Controls.Add(Me.ultraCheckEditor_EnableFilterOperator)
        Me.ultraPanel4.ClientArea.Controls.Add(Me.ultraCheckEditor_EnableColumnChooser)
        resources.ApplyResources(Me.ultraPanel4, "ultraPanel4")
        Me.ultraPanel4.Name = "ultraPanel4"
        '
        'ultraCheckEditor_RowFiltering
        '
        resources.ApplyResources(Me.ultraCheckEditor_RowFiltering, "ultraCheckEditor_RowFiltering")
        Me.ultraCheckEditor_RowFiltering.BackColor = System.Drawing.Color.Transparent
        Me.ultraCheckEditor_RowFiltering.BackColorInternal = System.Drawing.Color.Transparent
        Me.ultraCheckEditor_RowFiltering.Name = "ultraCheckEditor_RowFiltering"
        '
        'ultraCheckEditor_SwitchToCardView
        '
        resources.ApplyResources(Me.ultraCheckEditor_SwitchToCardView, "ultraCheckEditor_SwitchToCardView")
        Me.ultraCheckEditor_SwitchToCardView.BackColor = System.Drawing.Color.Transparent
        Me.ultraCheckEditor_SwitchToCardView.BackColorInternal = System.Drawing.Color.Transparent
        Me.ultraCheckEditor_SwitchToCardView.Name = "ultraCheckEditor_SwitchToCardView"
        '
        'ultraCheckEditor_RowSelectorEditTemplate
        '
        resources.ApplyResources(Me.ultraCheckEditor_RowSelectorEditTemplate, "ultraCheckEditor_RowSelectorEditTemplate")
        Me.ultraCheckEditor_RowSelectorEditTemplate.BackColor = System.Drawing.Color.Transparent
        Me.ultraCheckEditor_RowSelectorEditTemplate.BackColorInternal = System.Drawing.Color.Transparent
        Me.ultraCheckEditor_RowSelectorEditTemplate.Name = "ultraCheckEditor_RowSelectorEditTemplate"
        '
        'ultraCheckEditor_EnableColumnSwapping
        '
        resources.ApplyResources(Me.ultraCheckEditor_EnableColumnSwapping, "ultraCheckEditor_EnableColumnSwapping")
        Me.ultraCheckEditor_EnableColumnSwapping.BackColor = System.Drawing.Color.Transparent
        Me.ultraCheckEditor_EnableColumnSwapping.BackColorInternal = System.Drawing.Color.Transparent
        Me.ultraCheckEditor_EnableColumnSwapping.Name = "ultraCheckEditor_EnableColumnSwapping"
        '
        'ultraCheckEditor_ExpansionIndicator
        '
        resources.ApplyResources(Me.ultraCheckEditor_ExpansionIndicator, "ultraCheckEditor_ExpansionIndicator")
        Me.ultraCheckEditor_ExpansionIndicator.BackColor = System.Drawing.Color.Transparent
        Me.ultraCheckEditor_ExpansionIndicator.BackColorInternal = System.Drawing.Color.Transparent
        Me.ultraCheckEditor_ExpansionIndicator.Name = "ultraCheckEditor_ExpansionIndicator"
        '
        'ultraCheckEditor_EnableFixedHeader
        '
        resources.ApplyResources(Me.ultraCheckEditor_EnableFixedHeader, "ultraCheckEditor_EnableFixedHeader")
        Me.ultraCheckEditor_EnableFixedHeader.BackColor = System.Drawing.Color.Transparent
        Me.ultraCheckEditor_EnableFixedHeader.BackColorInternal = System.Drawing.Color.Transparent
        Me.ultraCheckEditor_EnableFixedHeader.Name = "ultraCheckEditor_EnableFixedHeader"
        '
        'ultraCheckEditor_EnableRowSelectors
        '
        resources.ApplyResources(Me.ultraCheckEditor_EnableRowSelectors, "ultraCheckEditor_EnableRowSelectors")
        Me.ultraCheckEditor_EnableRowSelectors.BackColor = System.Drawing.Color.Transparent
        Me.ultraCheckEditor_EnableRowSelectors.BackColorInternal = System.Drawing.Color.Transparent
        Me.ultraCheckEditor_EnableRowSelectors.Checked = True
        Me.ultraCheckEditor_EnableRowSelectors.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ultraCheckEditor_EnableRowSelectors.Name = "ultraCheckEditor_EnableRowSelectors"
        '
        'ultraCheckEditor_EnableHeaderCheckBox
        '
        resources.ApplyResources(Me.ultraCheckEditor_EnableHeaderCheckBox, "ultraCheckEditor_EnableHeaderCheckBox")
        Me.ultraCheckEditor_EnableHeaderCheckBox.BackColor = System.Drawing.Color.Transparent
        Me.ultraCheckEditor_EnableHeaderCheckBox.BackColorInternal = System.Drawing.Color.Transparent
        Me.ultraCheckEditor_EnableHeaderCheckBox.Name = "ultraCheckEditor_EnableHeaderCheckBox"
        '
        'ultraCheckEditor_EnableFilterOperator
        '
        resources.ApplyResources(Me.ultraCheckEditor_EnableFilterOperator, "ultraCheckEditor_EnableFilterOperator")
        Me.ultraCheckEditor_EnableFilterOperator.BackColor = System.Drawing.Color.Transparent
        Me.ultraCheckEditor_EnableFilterOperator.BackColorInternal = System.Drawing.Color.Transparent
        Me.ultraCheckEditor_EnableFilterOperator.Name = "ultraCheckEditor_EnableFilterOperator"
        '
        'ultraCheckEditor_EnableColumnChooser
        '
        resources.ApplyResources(Me.ultraCheckEditor_EnableColumnChooser, "ultraCheckEditor_EnableColumnChooser")
        Me.ultraCheckEditor_EnableColumnChooser.BackColor = System.Drawing.Color.Transparent
        Me.ultraCheckEditor_EnableColumnChooser.BackColorInternal = System.Drawing.Color.Transparent
        Me.ultraCheckEditor_EnableColumnChooser.Name = "ultraCheckEditor_EnableColumnChooser"
        '
        'splitContainer6
        '
        resources.ApplyResources(Me.splitContainer6, "splitContainer6")
        Me.splitContainer6.Name = "splitContainer6"
        '
        'splitContainer6.Panel1
        '
        Me.splitContainer6.Panel1.Controls.Add(Me.ultraLabel_EnableSummary)
        Me.splitContainer6.Panel1.Controls.Add(Me.ultraComboEditor_EnableSummary)
        Me.splitContainer6.Panel1.Controls.Add(Me.ultraLabel_CardViewStyle)
        Me.splitContainer6.Panel1.Controls.Add(Me.ultraComboEditor_SelectCardViewStyle)
        Me.splitContainer6.Panel1.Controls.Add(Me.ultraComboEditor_FixedRowIndicator)
        Me.splitContainer6.Panel1.Controls.Add(Me.ultraLabel_FixedRowIndicator)
        '
        'splitContainer6.Panel2
        '
        Me.splitContainer6.Panel2.Controls.Add(Me.ultraGrid1)
        '
        'ultraLabel_EnableSummary
        '
        resources.ApplyResources(Me.ultraLabel_EnableSummary, "ultraLabel_EnableSummary")
        Me.ultraLabel_EnableSummary.Name = "ultraLabel_EnableSummary"
        '
        'ultraComboEditor_EnableSummary
        '
        ValueListItem3.DataValue = "Default"
        resources.ApplyResources(ValueListItem3, "valueListItem2")
        ValueListItem3.ForceApplyResources = ""
        ValueListItem4.DataValue = "True"
        resources.ApplyResources(ValueListItem4, "valueListItem6")
        ValueListItem4.ForceApplyResources = ""
        ValueListItem5.DataValue = "False"
        resources.ApplyResources(ValueListItem5, "valueListItem3")
        ValueListItem5.ForceApplyResources = ""
        ValueListItem6.DataValue = "BasedOnDataType"
        resources.ApplyResources(ValueListItem6, "valueListItem1")
        ValueListItem6.ForceApplyResources = ""
        ValueListItem7.DataValue = "SingleSummary"
        resources.ApplyResources(ValueListItem7, "valueListItem4")
        ValueListItem7.ForceApplyResources = ""
        ValueListItem8.DataValue = "SingleSummaryBasedOnDataType"
        resources.ApplyResources(ValueListItem8, "valueListItem5")
        ValueListItem8.ForceApplyResources = ""
        Me.ultraComboEditor_EnableSummary.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem3, ValueListItem4, ValueListItem5, ValueListItem6, ValueListItem7, ValueListItem8})
        resources.ApplyResources(Me.ultraComboEditor_EnableSummary, "ultraComboEditor_EnableSummary")
        Me.ultraComboEditor_EnableSummary.Name = "ultraComboEditor_EnableSummary"
        '
        'ultraLabel_CardViewStyle
        '
        resources.ApplyResources(Me.ultraLabel_CardViewStyle, "ultraLabel_CardViewStyle")
        Me.ultraLabel_CardViewStyle.Name = "ultraLabel_CardViewStyle"
        '
        'ultraComboEditor_SelectCardViewStyle
        '
        ValueListItem9.DataValue = "MergedLabels"
        resources.ApplyResources(ValueListItem9, "valueListItem10")
        ValueListItem9.ForceApplyResources = ""
        ValueListItem10.DataValue = "StandardLabels"
        resources.ApplyResources(ValueListItem10, "valueListItem11")
        ValueListItem10.ForceApplyResources = ""
        ValueListItem11.DataValue = "VariableHeight"
        resources.ApplyResources(ValueListItem11, "valueListItem12")
        ValueListItem11.ForceApplyResources = ""
        ValueListItem12.DataValue = "Compressed"
        resources.ApplyResources(ValueListItem12, "valueListItem13")
        ValueListItem12.ForceApplyResources = ""
        Me.ultraComboEditor_SelectCardViewStyle.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem9, ValueListItem10, ValueListItem11, ValueListItem12})
        resources.ApplyResources(Me.ultraComboEditor_SelectCardViewStyle, "ultraComboEditor_SelectCardViewStyle")
        Me.ultraComboEditor_SelectCardViewStyle.Name = "ultraComboEditor_SelectCardViewStyle"
        '
        'ultraComboEditor_FixedRowIndicator
        '
        ValueListItem13.DataValue = "Default"
        resources.ApplyResources(ValueListItem13, "valueListItem8")
        ValueListItem13.ForceApplyResources = ""
        ValueListItem14.DataValue = "None"
        resources.ApplyResources(ValueListItem14, "valueListItem9")
        ValueListItem14.ForceApplyResources = ""
        ValueListItem15.DataValue = "Button"
        resources.ApplyResources(ValueListItem15, "valueListItem7")
        ValueListItem15.ForceApplyResources = ""
        Me.ultraComboEditor_FixedRowIndicator.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem13, ValueListItem14, ValueListItem15})
        resources.ApplyResources(Me.ultraComboEditor_FixedRowIndicator, "ultraComboEditor_FixedRowIndicator")
        Me.ultraComboEditor_FixedRowIndicator.Name = "ultraComboEditor_FixedRowIndicator"
        '
        'ultraLabel_FixedRowIndicator
        '
        resources.ApplyResources(Me.ultraLabel_FixedRowIndicator, "ultraLabel_FixedRowIndicator")
        Me.ultraLabel_FixedRowIndicator.Name = "ultraLabel_FixedRowIndicator"
        '
        'ultraGrid1
        '
        Appearance13.BackColor = System.Drawing.SystemColors.Window
        Appearance13.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ultraGrid1.DisplayLayout.Appearance = Appearance13
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn1.Width = 143
        UltraGridColumn2.Header.VisiblePosition = 1
        UltraGridColumn2.Width = 165
        resources.ApplyResources(UltraGridColumn2, "ultraGridColumn5")
        UltraGridColumn2.ForceApplyResources = ""
        UltraGridColumn3.Header.VisiblePosition = 2
        UltraGridColumn3.Width = 158
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn3})
        Me.ultraGrid1.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.ultraGrid1.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ultraGrid1.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.False
        Appearance14.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance14.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance14.BorderColor = System.Drawing.SystemColors.Window
        Me.ultraGrid1.DisplayLayout.GroupByBox.Appearance = Appearance14
        Appearance15.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ultraGrid1.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance15
        Me.ultraGrid1.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance16.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance16.BackColor2 = System.Drawing.SystemColors.Control
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Appearance16.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ultraGrid1.DisplayLayout.GroupByBox.PromptAppearance = Appearance16
        Me.ultraGrid1.DisplayLayout.MaxColScrollRegions = 1
        Me.ultraGrid1.DisplayLayout.MaxRowScrollRegions = 1
        Appearance17.BackColor = System.Drawing.SystemColors.Window
        Appearance17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ultraGrid1.DisplayLayout.Override.ActiveCellAppearance = Appearance17
        Appearance18.BackColor = System.Drawing.SystemColors.Highlight
        Appearance18.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ultraGrid1.DisplayLayout.Override.ActiveRowAppearance = Appearance18
        Me.ultraGrid1.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ultraGrid1.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance19.BackColor = System.Drawing.SystemColors.Window
        Me.ultraGrid1.DisplayLayout.Override.CardAreaAppearance = Appearance19
        Appearance20.BorderColor = System.Drawing.Color.Silver
        Appearance20.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ultraGrid1.DisplayLayout.Override.CellAppearance = Appearance20
        Me.ultraGrid1.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.ultraGrid1.DisplayLayout.Override.CellPadding = 0
        Me.ultraGrid1.DisplayLayout.Override.DefaultColWidth = 220
        Appearance21.BackColor = System.Drawing.SystemColors.Control
        Appearance21.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance21.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Appearance21.BorderColor = System.Drawing.SystemColors.Window
        Me.ultraGrid1.DisplayLayout.Override.GroupByRowAppearance = Appearance21
        Me.ultraGrid1.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ultraGrid1.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance22.BackColor = System.Drawing.SystemColors.Window
        Appearance22.BorderColor = System.Drawing.Color.Silver
        Me.ultraGrid1.DisplayLayout.Override.RowAppearance = Appearance22
        Appearance23.BackColor = System.Drawing.SystemColors.ControlLight
        resources.ApplyResources(Appearance23, "Appearance23")
        Me.ultraGrid1.DisplayLayout.Override.TemplateAddRowAppearance = Appearance23
        Me.ultraGrid1.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ultraGrid1.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ultraGrid1.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        resources.ApplyResources(Me.ultraGrid1, "ultraGrid1")
        Me.ultraGrid1.Name = "ultraGrid1"
        '
        'splitContainer1
        '
        resources.ApplyResources(Me.splitContainer1, "splitContainer1")
        Me.splitContainer1.Name = "splitContainer1"
        '
        'splitContainer1.Panel1
        '
        Me.splitContainer1.Panel1.Controls.Add(Me.splitContainer2)
        '
        'splitContainer1.Panel2
        '
        Me.splitContainer1.Panel2.Controls.Add(Me.ultraTabControl1)
        '
        'splitContainer2
        '
        resources.ApplyResources(Me.splitContainer2, "splitContainer2")
        Me.splitContainer2.Name = "splitContainer2"
        '
        'splitContainer2.Panel1
        '
        Me.splitContainer2.Panel1.Controls.Add(Me.ultraPanel2)
        '
        'splitContainer2.Panel2
        '
        Me.splitContainer2.Panel2.Controls.Add(Me.ultraPanel3)
        '
        'ultraPanel2
        '
        '
        'ultraPanel2.ClientArea
        '
        Me.ultraPanel2.ClientArea.Controls.Add(Me.btnEnableTouch)
        resources.ApplyResources(Me.ultraPanel2, "ultraPanel2")
        Me.ultraPanel2.Name = "ultraPanel2"
        '
        'btnEnableTouch
        '
        resources.ApplyResources(Me.btnEnableTouch, "btnEnableTouch")
        Me.btnEnableTouch.Name = "btnEnableTouch"
        '
        'ultraPanel3
        '
        '
        'ultraPanel3.ClientArea
        '
        Me.ultraPanel3.ClientArea.Controls.Add(Me.ultraLabel_SampleDescription)
        resources.ApplyResources(Me.ultraPanel3, "ultraPanel3")
        Me.ultraPanel3.Name = "ultraPanel3"
        '
        'ultraLabel_SampleDescription
        '
        resources.ApplyResources(Me.ultraLabel_SampleDescription, "ultraLabel_SampleDescription")
        Me.ultraLabel_SampleDescription.Name = "ultraLabel_SampleDescription"
        '
        'ultraTabControl1
        '
        Me.ultraTabControl1.Controls.Add(Me.ultraTabSharedControlsPage1)
        Me.ultraTabControl1.Controls.Add(Me.ultraTabPageControl1)
        Me.ultraTabControl1.Controls.Add(Me.ultraTabPageControl2)
        resources.ApplyResources(Me.ultraTabControl1, "ultraTabControl1")
        Me.ultraTabControl1.Name = "ultraTabControl1"
        Me.ultraTabControl1.SharedControlsPage = Me.ultraTabSharedControlsPage1
        Me.ultraTabControl1.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.TopRight
        UltraTab1.TabPage = Me.ultraTabPageControl1
        resources.ApplyResources(UltraTab1, "ultraTab3")
        UltraTab1.ForceApplyResources = ""
        UltraTab2.TabPage = Me.ultraTabPageControl2
        resources.ApplyResources(UltraTab2, "ultraTab4")
        UltraTab2.ForceApplyResources = ""
        Me.ultraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2})
        '
        'ultraTabSharedControlsPage1
        '
        resources.ApplyResources(Me.ultraTabSharedControlsPage1, "ultraTabSharedControlsPage1")
        Me.ultraTabSharedControlsPage1.Name = "ultraTabSharedControlsPage1"
        '
        'ultraTouchProvider1
        '
        Me.ultraTouchProvider1.ContainingControl = Me
        '
        'TouchForm
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.splitContainer1)
        Me.Name = "TouchForm"
        Me.ultraTabPageControl1.ResumeLayout(False)
        Me.splitContainer3.Panel1.ResumeLayout(False)
        Me.splitContainer3.Panel2.ResumeLayout(False)
        CType(Me.splitContainer3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.splitContainer3.ResumeLayout(False)
        Me.ultraPanel1.ClientArea.ResumeLayout(False)
        Me.ultraPanel1.ClientArea.PerformLayout()
        Me.ultraPanel1.ResumeLayout(False)
        CType(Me.ultraCheckEditor_EnableTouch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraCheckEditor_AddSpinButton, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraCheckEditor_AddButtonRightLeft, System.ComponentModel.ISupportInitialize).EndInit()
        Me.splitContainer4.Panel1.ResumeLayout(False)
        Me.splitContainer4.Panel1.PerformLayout()
        Me.splitContainer4.Panel2.ResumeLayout(False)
        Me.splitContainer4.Panel2.PerformLayout()
        CType(Me.splitContainer4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.splitContainer4.ResumeLayout(False)
        CType(Me.ultraDateTimeEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraCurrencyEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraComboEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraCombo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraColorPicker, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraCheckEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraCalendarCombo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraCalculatorDropDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraTimeZoneEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraTimeSpanEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraTextEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraOptionSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraNumericEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraFontNameEditor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraTabPageControl2.ResumeLayout(False)
        Me.splitContainer5.Panel1.ResumeLayout(False)
        Me.splitContainer5.Panel2.ResumeLayout(False)
        CType(Me.splitContainer5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.splitContainer5.ResumeLayout(False)
        Me.ultraPanel4.ClientArea.ResumeLayout(False)
        Me.ultraPanel4.ClientArea.PerformLayout()
        Me.ultraPanel4.ResumeLayout(False)
        CType(Me.ultraCheckEditor_RowFiltering, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraCheckEditor_SwitchToCardView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraCheckEditor_RowSelectorEditTemplate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraCheckEditor_EnableColumnSwapping, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraCheckEditor_ExpansionIndicator, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraCheckEditor_EnableFixedHeader, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraCheckEditor_EnableRowSelectors, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraCheckEditor_EnableHeaderCheckBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraCheckEditor_EnableFilterOperator, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraCheckEditor_EnableColumnChooser, System.ComponentModel.ISupportInitialize).EndInit()
        Me.splitContainer6.Panel1.ResumeLayout(False)
        Me.splitContainer6.Panel1.PerformLayout()
        Me.splitContainer6.Panel2.ResumeLayout(False)
        CType(Me.splitContainer6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.splitContainer6.ResumeLayout(False)
        CType(Me.ultraComboEditor_EnableSummary, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraComboEditor_SelectCardViewStyle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraComboEditor_FixedRowIndicator, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.splitContainer1.Panel1.ResumeLayout(False)
        Me.splitContainer1.Panel2.ResumeLayout(False)
        CType(Me.splitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.splitContainer1.ResumeLayout(False)
        Me.splitContainer2.Panel1.ResumeLayout(False)
        Me.splitContainer2.Panel2.ResumeLayout(False)
        CType(Me.splitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.splitContainer2.ResumeLayout(False)
        Me.ultraPanel2.ClientArea.ResumeLayout(False)
        Me.ultraPanel2.ResumeLayout(False)
        Me.ultraPanel3.ClientArea.ResumeLayout(False)
        Me.ultraPanel3.ResumeLayout(False)
        CType(Me.ultraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraTabControl1.ResumeLayout(False)
        CType(Me.ultraTouchProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Private splitContainer1 As System.Windows.Forms.SplitContainer
    Private splitContainer2 As System.Windows.Forms.SplitContainer
    Private ultraPanel2 As Infragistics.Win.Misc.UltraPanel
    Private ultraPanel3 As Infragistics.Win.Misc.UltraPanel
    Private WithEvents ultraCheckEditor_EnableTouch As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Private WithEvents ultraTabControl1 As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Private WithEvents ultraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Private WithEvents ultraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Private splitContainer3 As System.Windows.Forms.SplitContainer
    Private splitContainer4 As System.Windows.Forms.SplitContainer
    Private WithEvents ultraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Private splitContainer5 As System.Windows.Forms.SplitContainer
    Private splitContainer6 As System.Windows.Forms.SplitContainer
    Private ultraLabel_EnableSummary As Infragistics.Win.Misc.UltraLabel
    Private WithEvents ultraComboEditor_EnableSummary As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private ultraLabel_CardViewStyle As Infragistics.Win.Misc.UltraLabel
    Private WithEvents ultraComboEditor_SelectCardViewStyle As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private WithEvents ultraComboEditor_FixedRowIndicator As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private ultraLabel_FixedRowIndicator As Infragistics.Win.Misc.UltraLabel
    Private WithEvents ultraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Private WithEvents ultraDateTimeEditor As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Private ultraLabel_UltraDateTimeEditor As Infragistics.Win.Misc.UltraLabel
    Private WithEvents ultraCurrencyEditor As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Private ultraLabel_UltraCurrencyEditor As Infragistics.Win.Misc.UltraLabel
    Private WithEvents ultraComboEditor As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private ultraLabel_UltraComboEditor As Infragistics.Win.Misc.UltraLabel
    Private WithEvents ultraCombo As Infragistics.Win.UltraWinGrid.UltraCombo
    Private ultraLabel_UltraCombo As Infragistics.Win.Misc.UltraLabel
    Private WithEvents ultraColorPicker As Infragistics.Win.UltraWinEditors.UltraColorPicker
    Private ultraLabel_UltraColorPicker As Infragistics.Win.Misc.UltraLabel
    Private WithEvents ultraCheckEditor As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Private ultraLabel_UltraCheckEditor As Infragistics.Win.Misc.UltraLabel
    Private WithEvents ultraCalendarCombo As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Private ultraLabel_UltraCalendarCombo As Infragistics.Win.Misc.UltraLabel
    Private ultraLabel_UltraCalculatorDropDown As Infragistics.Win.Misc.UltraLabel
    Private WithEvents ultraCalculatorDropDown As Infragistics.Win.UltraWinEditors.UltraWinCalc.UltraCalculatorDropDown
    Private WithEvents ultraTimeZoneEditor As Infragistics.Win.UltraWinEditors.UltraTimeZoneEditor
    Private ultraLabel_UltraFontNameEditor As Infragistics.Win.Misc.UltraLabel
    Private WithEvents ultraTimeSpanEditor As Infragistics.Win.UltraWinEditors.UltraTimeSpanEditor
    Private ultraLabel_UltraFormattedTextEditor As Infragistics.Win.Misc.UltraLabel
    Private WithEvents ultraTextEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Private ultraLabel_UltraMaskedEdit As Infragistics.Win.Misc.UltraLabel
    Private WithEvents ultraOptionSet As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Private ultraLabel_UltraNumericEditor As Infragistics.Win.Misc.UltraLabel
    Private WithEvents ultraNumericEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Private ultraLabel_UltraOptionSet As Infragistics.Win.Misc.UltraLabel
    Private WithEvents ultraMaskedEdit As Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
    Private ultraLabel_UltraTextEditor As Infragistics.Win.Misc.UltraLabel
    Private WithEvents ultraFormattedTextEditor As Infragistics.Win.FormattedLinkLabel.UltraFormattedTextEditor
    Private ultraLabel_UltraTimeSpanEditor As Infragistics.Win.Misc.UltraLabel
    Private WithEvents ultraFontNameEditor As Infragistics.Win.UltraWinEditors.UltraFontNameEditor
    Private ultraLabel_UltraTimeZoneEditor As Infragistics.Win.Misc.UltraLabel
    Private ultraLabel_SampleDescription As Infragistics.Win.Misc.UltraLabel
    Private WithEvents ultraTouchProvider1 As Infragistics.Win.Touch.UltraTouchProvider
    Private ultraPanel1 As Infragistics.Win.Misc.UltraPanel
    Private WithEvents ultraCheckEditor_AddSpinButton As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Private WithEvents ultraCheckEditor_AddButtonRightLeft As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Private ultraPanel4 As Infragistics.Win.Misc.UltraPanel
    Private WithEvents ultraCheckEditor_RowFiltering As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Private WithEvents ultraCheckEditor_SwitchToCardView As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Private WithEvents ultraCheckEditor_RowSelectorEditTemplate As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Private WithEvents ultraCheckEditor_EnableColumnSwapping As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Private WithEvents ultraCheckEditor_ExpansionIndicator As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Private WithEvents ultraCheckEditor_EnableFixedHeader As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Private WithEvents ultraCheckEditor_EnableRowSelectors As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Private WithEvents ultraCheckEditor_EnableHeaderCheckBox As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Private WithEvents ultraCheckEditor_EnableFilterOperator As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Private WithEvents ultraCheckEditor_EnableColumnChooser As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents btnEnableTouch As Infragistics.Win.Misc.UltraButton
End Class
