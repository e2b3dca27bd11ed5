Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

#If Not FirstRelease Then

Namespace SamplesExplorer
Partial Public Class frm52MiscFeatures
    Inherits System.Windows.Forms.Form
    Implements ISamplesBase

#Region "Class-Level Variables"

    ''' <summary>
    ''' Field initializers run before the constructor body, so this is still False throughout
    ''' InitializeComponent.
    ''' </summary>
    Private formHasLoaded As Boolean = False
    ''' <summary>
    ''' One Appearance per form, created by the field initializer before InitializeComponent runs.
    ''' </summary>
    Private specialRowSeparatorAppearance As Appearance = New Appearance
    Private inSetSpecialRowSeparatorValue As Boolean = False
    ''' <summary>
    ''' This starts as Nothing, so any use must first test for Nothing or create a picker form.
    ''' </summary>
    Private appearancePickerForm As AppearanceTestForm = Nothing

#End Region

    ''' <summary>
    ''' InitializeComponent creates every WithEvents field declared below, so any code that reads
    ''' them belongs after this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose call. On the finalizer path,
        ' disposing is False and those objects may already have been collected.
        If disposing Then
            ' components stays Nothing when the designer created no non-control components, so
            ' this check prevents a NullReferenceException.
            If (Not (components) Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' This runs on both paths, so the base form frees its window handle and child controls
        ' even when disposing is False.
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' Because these fields are WithEvents, assigning one attaches its Handles-clause handlers to
    ''' the new instance and detaches them from the old one.
    ''' </summary>
    Friend WithEvents tabControl As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents ultraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents ultraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents pnlIndentationOptions As System.Windows.Forms.Panel
    Friend WithEvents lblIndentationOptions_GrpByRow As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblIndentationOptions_ExpIndicator As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents trkIndentationOptions_GrpByRow As System.Windows.Forms.TrackBar
    Friend WithEvents trkIndentationOptions_ExpIndicator As System.Windows.Forms.TrackBar
    Friend WithEvents ultraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents pnlGroupByRowExpansionOptions As System.Windows.Forms.Panel
    Friend WithEvents lblGroupByRowExpansionOptions_InitialExpansionState As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblGroupByRowExpansionOptions_ExpansionStyle As Infragistics.Win.Misc.UltraLabel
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
    Friend WithEvents grpBoxControlPanel As Infragistics.Win.Misc.UltraExpandableGroupBox
    Friend WithEvents ultraExpandableGroupBoxPanel2 As Infragistics.Win.Misc.UltraExpandableGroupBoxPanel
    Friend WithEvents ultraExpandableGroupBox1 As Infragistics.Win.Misc.UltraExpandableGroupBox
    Friend WithEvents ultraExpandableGroupBoxPanel3 As Infragistics.Win.Misc.UltraExpandableGroupBoxPanel
    Friend WithEvents lblCodeSnippet As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents grpBoxGrid As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents grid As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents grpBoxExplanation As Infragistics.Win.Misc.UltraExpandableGroupBox
    Friend WithEvents ultraExpandableGroupBoxPanel1 As Infragistics.Win.Misc.UltraExpandableGroupBoxPanel
    Friend WithEvents lblExplanation As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblGap As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ultraTabPageControl7 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents pnlEditAndSelectText As System.Windows.Forms.Panel
    Friend WithEvents lblEditAndSelectText_Note As Infragistics.Win.Misc.UltraLabel
End Class
End Namespace

#End If
