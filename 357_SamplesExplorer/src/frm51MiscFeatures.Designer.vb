Namespace SamplesExplorer
Partial Class frm51MiscFeatures
    Inherits System.Windows.Forms.Form

    Friend WithEvents ultraTabPage_Main_CardViewVertScrollbar As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents ultraOptionSetCardVertScrollbar_CardViewBand As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Friend WithEvents ultraLabel17 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ultraGridCardVertScrollbar As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents ultraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ultraTabPage_Main_ComboSorting As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents ultraCheckEditorSortInUC_EnableColResizing As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents ultraCheckEditorSortInUC_EnableFiltering As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents ultraCheckEditorSortInUC_EnableSorting As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents ultraCheckEditorSortInUC_AutoFit As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents ultraDropDownSortInUC As Infragistics.Win.UltraWinGrid.UltraDropDown
    Friend WithEvents ultraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ultraGridSortInUC As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents ultraComboSortInUC As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents ultraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ultraTabPage_Main_LimitToList As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents ultraTextEditorLimitToList_EventLog As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents ultraButtonLimitToList_Btn1 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ultraCheckEditorLimitToList_RetainFocus As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents ultraCheckEditorLimitToList_Enable As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents ultraLabel5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ultraComboLimitToList As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents ultraLabel6 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ultraTabPage_Main_ComboButtons As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents ultraLabel15 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ultraComboCustomButtons As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents ultraLabel14 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ultraTabPage_Main_SyncSort As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents ultraCheckEditorSyncrhonousSorting_ShowWaitCursor As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents ultraComboEditorSyncrhonousSorting_ProcessMode As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ultraLabel13 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ultraGridSyncrhonousSorting As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents ultraLabel12 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ultraTabPage_Main_CardCompressEvents As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents ultraCheckEditorCardCompressedStateChange_PreventCollapsing As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents ultraCheckEditorCardCompressedStateChange_PreventExpanding As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents ultraGridCardCompressedStateChange As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents ultraLabelCardCompressedStateChange As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ultraTabPage_Main_RowSelectorHeader As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents ultraButtonRowSelectorHeaderAppearance As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ultraComboEditorRowSelectorHeaderStyle As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ultraLabel9 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ultraGridRowSelectorHeaderStyle As Infragistics.Win.UltraWinGrid.UltraGrid
End Class
End Namespace
