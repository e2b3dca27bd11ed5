Namespace SamplesExplorer
Partial Class frm51MiscFeatures
	Inherits System.Windows.Forms.Form

    Friend WithEvents ultraLabel10 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ultraTabPage_Main_CellColSizing As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents ultraComboEditorColumnSizingArea As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ultraLabel8 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ultraGridColumnSizingArea As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents ultraLabel7 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ultraTabPage_Main_HideHeaderRowLayout As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents ultraGridRowLayoutLabelPosition As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents ultraLabel11 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ultraTabPage_Main_PrintDocument As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents ultraButton_ShowPrintDialog As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ultraGroupBoxUltraGridPrintDocument As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents ultraTabControl_PrintSettings As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents ultraTabSharedControlsPage2 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents ultraTabPage_PrintSettings_PrintDocument As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents propertyGridPrintDocument As System.Windows.Forms.PropertyGrid
    Friend WithEvents ultraTabPage_PrintSettings_PrintDialog As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents propertyGridPrintDialog As System.Windows.Forms.PropertyGrid
    Friend WithEvents ultraTabPage_PrintSettings_PrintGrid As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents propertyGridPrintUltraGrid As System.Windows.Forms.PropertyGrid
    Friend WithEvents ultraGridPrintGrid As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents ultraLabel16 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents btnTitle As System.Windows.Forms.Button
End Class
End Namespace
