' Declares the fields of a Windows Forms form that implements ISamplesBase and lays out a sample
' around an UltraGrid. The form is split into two layers of fields. The first layer holds the
' child controls: an UltraTabControl whose pages each hold a panel of option editors (combos,
' track bars, check editors, a numeric editor and buttons), the grid inside a group box, and
' expandable group boxes holding labels. The second layer is a few private fields at the end that
' keep per-instance state. Being Partial, this class merges with any other declarations of
' frm52MiscFeatures in the same namespace into one type.
#Region " Imports "

Imports Infragistics.Win

#End Region ' Imports

Namespace SamplesExplorer
    Partial Public Class frm52MiscFeatures
        Inherits System.Windows.Forms.Form
        Implements ISamplesBase

#Region "Windows Form Designer generated code"

        ''' <summary>
        ''' Typed as IContainer, so components added to it can be released together, because
        ''' disposing the container disposes every component it holds; it stays Nothing until
        ''' something assigns it.
        ''' </summary>
        Private components As System.ComponentModel.IContainer

        ''' <summary>
        ''' WithEvents lets methods in this class attach to the control's events through Handles
        ''' clauses, and assigning a new object to the field moves those handlers to it; Friend
        ''' exposes each control to code elsewhere in the same assembly.
        ''' </summary>
        Friend WithEvents tabControl As Infragistics.Win.UltraWinTabControl.UltraTabControl
        Friend WithEvents ultraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Friend WithEvents ultraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Friend WithEvents pnlIndentationOptions As System.Windows.Forms.Panel
        Friend WithEvents lblIndentationOptions_GrpByRow As Infragistics.Win.Misc.UltraLabel
        Friend WithEvents lblIndentationOptions_ExpIndicator As Infragistics.Win.Misc.UltraLabel
        ''' <summary>
        ''' A standard TrackBar keeps an integer Value clamped to its Minimum..Maximum range, so any
        ''' value read from these two sliders already lies within that range.
        ''' </summary>
        Friend WithEvents trkIndentationOptions_GrpByRow As System.Windows.Forms.TrackBar
        Friend WithEvents trkIndentationOptions_ExpIndicator As System.Windows.Forms.TrackBar
        Friend WithEvents ultraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Friend WithEvents pnlGroupByRowExpansionOptions As System.Windows.Forms.Panel
        Friend WithEvents lblGroupByRowExpansionOptions_InitialExpansionState As Infragistics.Win.Misc.UltraLabel
        Friend WithEvents lblGroupByRowExpansionOptions_ExpansionStyle As Infragistics.Win.Misc.UltraLabel
        ''' <summary>
        ''' UltraCombo is the grid library's drop-down list, the same type used for every
        ''' choice-style option on the tab pages, so each option with fixed choices is read through
        ''' the same control kind.
        ''' </summary>
        Friend WithEvents cmbGroupByRowExpansionOptions_InitialExpansionState As Infragistics.Win.UltraWinGrid.UltraCombo
        Friend WithEvents cmbGroupByRowExpansionOptions_ExpansionStyle As Infragistics.Win.UltraWinGrid.UltraCombo
        Friend WithEvents ultraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Friend WithEvents pnlHideTheCaption As System.Windows.Forms.Panel
        Friend WithEvents lblHideTheCaption_Note As Infragistics.Win.Misc.UltraLabel
        Friend WithEvents cmbHideTheCaption_Value As Infragistics.Win.UltraWinGrid.UltraCombo
        Friend WithEvents ultraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Friend WithEvents pnlRowNumbers As System.Windows.Forms.Panel
        Friend WithEvents lblRowNumbers_RowSelectorWidth As Infragistics.Win.Misc.UltraLabel
        Friend WithEvents lblRowNumbers_RowSelectorNumberStyle As Infragistics.Win.Misc.UltraLabel
        Friend WithEvents trkRowNumbers_RowSelectorWidth As System.Windows.Forms.TrackBar
        Friend WithEvents cmbRowNumbers_RowSelectorNumberStyle As Infragistics.Win.UltraWinGrid.UltraCombo
        Friend WithEvents ultraTabPageControl5 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Friend WithEvents pnlLogicalOperatorProperty As System.Windows.Forms.Panel
        Friend WithEvents lblLogicalOperator_Note As Infragistics.Win.Misc.UltraLabel
        Friend WithEvents cmbLogicalOperator_LogicalOp As Infragistics.Win.UltraWinGrid.UltraCombo
        Friend WithEvents ultraTabPageControl6 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Friend WithEvents pnlColumnMovingAndSpanResizing As System.Windows.Forms.Panel
        Friend WithEvents lblColumnMovingAndSpanResizing_Note As Infragistics.Win.Misc.UltraLabel
        Friend WithEvents lblColumnMovingAndSpanResizing_LabelSpanSizing As Infragistics.Win.Misc.UltraLabel
        Friend WithEvents lblColumnMovingAndSpanResizing_CellSpanSizing As Infragistics.Win.Misc.UltraLabel
        Friend WithEvents lblColumnMovingAndSpanResizing_ColumnMoving As Infragistics.Win.Misc.UltraLabel
        Friend WithEvents cmbColumnMovingAndSpanResizing_LabelSpanSizing As Infragistics.Win.UltraWinGrid.UltraCombo
        Friend WithEvents cmbColumnMovingAndSpanResizing_CellSpanSizing As Infragistics.Win.UltraWinGrid.UltraCombo
        Friend WithEvents cmbColumnMovingAndSpanResizing_ColumnMoving As Infragistics.Win.UltraWinGrid.UltraCombo
        ''' <summary>
        ''' Three UltraExpandableGroupBox fields, each paired with an UltraExpandableGroupBoxPanel
        ''' that acts as its content area, so child controls are parented to the panel and not to
        ''' the box itself.
        ''' </summary>
        Friend WithEvents grpBoxControlPanel As Infragistics.Win.Misc.UltraExpandableGroupBox
        Friend WithEvents ultraExpandableGroupBoxPanel2 As Infragistics.Win.Misc.UltraExpandableGroupBoxPanel
        Friend WithEvents ultraExpandableGroupBox1 As Infragistics.Win.Misc.UltraExpandableGroupBox
        Friend WithEvents ultraExpandableGroupBoxPanel3 As Infragistics.Win.Misc.UltraExpandableGroupBoxPanel
        Friend WithEvents lblCodeSnippet As Infragistics.Win.Misc.UltraLabel
        Friend WithEvents grpBoxGrid As Infragistics.Win.Misc.UltraGroupBox
        ''' <summary>
        ''' The single UltraGrid on the form, hosted in grpBoxGrid; it is the only grid field
        ''' declared, so every option control here can only target this instance.
        ''' </summary>
        Friend WithEvents grid As Infragistics.Win.UltraWinGrid.UltraGrid
        Friend WithEvents grpBoxExplanation As Infragistics.Win.Misc.UltraExpandableGroupBox
        Friend WithEvents ultraExpandableGroupBoxPanel1 As Infragistics.Win.Misc.UltraExpandableGroupBoxPanel
        Friend WithEvents lblExplanation As Infragistics.Win.Misc.UltraLabel
        Friend WithEvents lblGap As Infragistics.Win.Misc.UltraLabel
        Friend WithEvents ultraTabPageControl7 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Friend WithEvents pnlEditAndSelectText As System.Windows.Forms.Panel
        Friend WithEvents lblEditAndSelectText_Note As Infragistics.Win.Misc.UltraLabel
        Friend WithEvents cmbEditAndSelectText_CellClickAction As Infragistics.Win.UltraWinGrid.UltraCombo
        Friend WithEvents ultraTabPageControl8 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Friend WithEvents pnlHeaderAndRowSelectorStyles As System.Windows.Forms.Panel
        Friend WithEvents lblHeaderAndRowSelectorStyle_Note As Infragistics.Win.Misc.UltraLabel
        Friend WithEvents lblHeaderAndRowSelectorStyles_RowSelector As Infragistics.Win.Misc.UltraLabel
        Friend WithEvents lblHeaderAndRowSelectorStyles_Header As Infragistics.Win.Misc.UltraLabel
        Friend WithEvents cmbHeaderAndRowSelectorStyles_RowSelectorStyle As Infragistics.Win.UltraWinGrid.UltraCombo
        Friend WithEvents cmbHeaderAndRowSelectorStyles_HeaderStyle As Infragistics.Win.UltraWinGrid.UltraCombo
        Friend WithEvents ultraTabPageControl9 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Friend WithEvents pnlButtonStyleProperty As System.Windows.Forms.Panel
        Friend WithEvents lblButtonStyleProperty_Note As Infragistics.Win.Misc.UltraLabel
        Friend WithEvents cmbButtonStyleProperty_Styles As Infragistics.Win.UltraWinGrid.UltraCombo
        Friend WithEvents ultraTabPageControl10 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Friend WithEvents pnlWrapHeaderText As System.Windows.Forms.Panel
        Friend WithEvents chkWrapHeaderText_Wrapped As Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Friend WithEvents ultraTabPageControl11 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Friend WithEvents pnlDoubleClickEvents As System.Windows.Forms.Panel
        Friend WithEvents btnDoubleClickEvents_ClearLog As Infragistics.Win.Misc.UltraButton
        Friend WithEvents lblDoubleClickEvents_Note As Infragistics.Win.Misc.UltraLabel
        ''' <summary>
        ''' A plain Windows Forms ListBox, kept beside a clear button on the same panel, so its
        ''' Items collection is the list that button's page works with.
        ''' </summary>
        Friend WithEvents lstDoubleClickEvents_Log As System.Windows.Forms.ListBox
        Friend WithEvents ultraTabPageControl12 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Friend WithEvents pnlGroupByBreakBehavior As System.Windows.Forms.Panel
        Friend WithEvents lblGroupByBreakBehavior_Note As Infragistics.Win.Misc.UltraLabel
        Friend WithEvents lblGroupByBreakBehavior_GroupByMode As Infragistics.Win.Misc.UltraLabel
        Friend WithEvents cmbGroupByBreakBehavior_GroupByMode As Infragistics.Win.UltraWinGrid.UltraCombo
        ''' <summary>
        ''' Unlike the other buttons, which are UltraButton, this is a standard
        ''' System.Windows.Forms.Button.
        ''' </summary>
        Friend WithEvents btnTitle As System.Windows.Forms.Button
        ''' <summary>
        ''' Visual Basic identifiers are case-insensitive, so this capitalised name and the
        ''' lower-case ultraTabPageControlN names share one namespace; a new field must differ by
        ''' more than letter case.
        ''' </summary>
        Friend WithEvents UltraTabPageControl13 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Friend WithEvents UltraTabPageControl14 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Friend WithEvents pnlAutoFit_ExtendLastColumn As System.Windows.Forms.Panel
        Friend WithEvents ultraLabelAutoFitStyle As Infragistics.Win.Misc.UltraLabel
        Friend WithEvents cmbAutoFitStyle As Infragistics.Win.UltraWinGrid.UltraCombo
        Friend WithEvents pnlSpecialRowSeparator As System.Windows.Forms.Panel
        Friend WithEvents ultraGroupBoxSpecialRowSeparator As Infragistics.Win.Misc.UltraGroupBox
        Friend WithEvents cmbSpecialRowSeparatorBorderStyle As Infragistics.Win.UltraWinGrid.UltraCombo
        Friend WithEvents ultraLabel13 As Infragistics.Win.Misc.UltraLabel
        Friend WithEvents ultraLabelSeparatorHeight As Infragistics.Win.Misc.UltraLabel
        ''' <summary>
        ''' UltraNumericEditor holds a numeric value, the only numeric-entry editor among the
        ''' special row separator controls.
        ''' </summary>
        Friend WithEvents ultraNumericEditorSeparatorHeight As Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Friend WithEvents ultraButtonSeparatorAppearance As Infragistics.Win.Misc.UltraButton
        ''' <summary>
        ''' Seven check editors sit on one group box, one per separator target name from Default to
        ''' FixedRows; each keeps its own checked state, so nothing in these declarations makes them
        ''' mutually exclusive.
        ''' </summary>
        Friend WithEvents ultraCheckEditorSpecialRowSeparator_Default As Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Friend WithEvents ultraCheckEditorSpecialRowSeparator_None As Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Friend WithEvents ultraCheckEditorSpecialRowSeparator_FilterRow As Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Friend WithEvents ultraCheckEditorSpecialRowSeparator_Headers As Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Friend WithEvents ultraCheckEditorSpecialRowSeparator_TemplateAddRow As Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Friend WithEvents ultraCheckEditorSpecialRowSeparator_SummaryRow As Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Friend WithEvents ultraCheckEditorSpecialRowSeparator_FixedRows As Infragistics.Win.UltraWinEditors.UltraCheckEditor

#End Region ' Windows Form Designer generated code

        ''' <summary>
        ''' Explicitly initialised to False, the same value a Boolean field would get by default; it
        ''' is per instance, so each opened copy of the form starts with its own False flag.
        ''' </summary>
        Private formHasLoaded As Boolean = False
        ''' <summary>
        ''' Created by the field initializer, which runs in the constructor before any of its body,
        ''' so this Appearance object exists for the whole life of each form instance and is never
        ''' Nothing at first. Each instance gets its own object, not a shared one.
        ''' </summary>
        Private specialRowSeparatorAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        ''' <summary>
        ''' Per-instance Boolean that starts False; as a plain field it carries its value across
        ''' calls, so whichever code sets it to True must set it back, or it stays True for the rest
        ''' of the form's life.
        ''' </summary>
        Private inSetSpecialRowSeparatorValue As Boolean = False
        ''' <summary>
        ''' Reference to a frmAppearancePicker with no initializer, so it is Nothing until assigned,
        ''' and any use must either assign it first or check it for Nothing.
        ''' </summary>
        Private appearancePickerForm As frmAppearancePicker

    End Class ' frm52MiscFeatures

End Namespace ' SamplesExplorer
