Namespace MiscBasicFeatures
Partial Public Class MainDialog
    Inherits System.Windows.Forms.Form

    Private WithEvents lblButtonStyle As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblButtonText As Infragistics.Win.Misc.UltraLabel
    Private WithEvents chkAcceptsFocus As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Private WithEvents chkButtonHotTracking As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Private WithEvents ultraTabPageControl13 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Private WithEvents lblButtonEvents As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lstButtonEvents As System.Windows.Forms.ListBox
    Private WithEvents ultraTabPageControl10 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Private WithEvents propGridButtonAppearances As PropertyGrid
    Private WithEvents ultraTabPageControl11 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Private WithEvents btnSample7 As Infragistics.Win.Misc.UltraButton
    Private WithEvents btnSample8 As Infragistics.Win.Misc.UltraButton
    Private WithEvents btnSample3 As Infragistics.Win.Misc.UltraButton
    Private WithEvents btnSample4 As Infragistics.Win.Misc.UltraButton
    Private WithEvents btnSample5 As Infragistics.Win.Misc.UltraButton
    Private WithEvents btnSample6 As Infragistics.Win.Misc.UltraButton
    Private WithEvents btnSample9 As Infragistics.Win.Misc.UltraButton
    Private WithEvents panel1 As System.Windows.Forms.Panel
    Private WithEvents btnSample1 As Infragistics.Win.Misc.UltraButton
    Private WithEvents btnSample2 As Infragistics.Win.Misc.UltraButton
    Private WithEvents ultraTabPageControl12 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Private WithEvents propertyGridButton As PropertyGrid
    Private WithEvents ultraButton1 As Infragistics.Win.Misc.UltraButton
    Private WithEvents ultraTabPageControl14 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Private WithEvents cboDropDownButtonStyle As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private WithEvents chkDropDownAutoSize As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Private WithEvents lblDropDownPopupItems As Infragistics.Win.Misc.UltraLabel
    Private WithEvents chkDropDownSplitButton As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Private WithEvents chkDropDownSupportThemes As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Private WithEvents lblDropDownButtonStyle As Infragistics.Win.Misc.UltraLabel
    Private WithEvents cboPopupItems As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private WithEvents chkDropDownShowFocusRect As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Private WithEvents ultraTabPageControl15 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Private WithEvents propGridDropDownAppearances As PropertyGrid
    Private WithEvents ultraTabPageControl16 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Private WithEvents trackBarPopup As TrackBar
    Private WithEvents treeFolderList As Infragistics.Win.UltraWinTree.UltraTree
    Private WithEvents dropdownSample4 As Infragistics.Win.Misc.UltraDropDownButton
    Private WithEvents samplePopupTrackBar As Infragistics.Win.Misc.UltraPopupControlContainer
    Private WithEvents dropdownSample3 As Infragistics.Win.Misc.UltraDropDownButton
    Private WithEvents samplePopupContainerTree As Infragistics.Win.Misc.UltraPopupControlContainer
    Private WithEvents dropdownSample2 As Infragistics.Win.Misc.UltraDropDownButton
    Private WithEvents dropdownSample1 As Infragistics.Win.Misc.UltraDropDownButton
    Private WithEvents ultraToolbarsManager1 As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Private WithEvents dropdownSample5 As Infragistics.Win.Misc.UltraDropDownButton
    Private WithEvents ultraTabPageControl17 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Private WithEvents propertyGridDropDown As PropertyGrid
    Private WithEvents ultraDropDownButton1 As Infragistics.Win.Misc.UltraDropDownButton
    Private WithEvents ultraPopupControlContainer1 As Infragistics.Win.Misc.UltraPopupControlContainer
    Private WithEvents ultraMonthViewMulti1 As Infragistics.Win.UltraWinSchedule.UltraMonthViewMulti
    Private WithEvents ultraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Private WithEvents tabLabelOptions As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Private WithEvents ultraTabSharedControlsPage2 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Private WithEvents ultraLabelCaption As Infragistics.Win.Misc.UltraLabel
End Class
End Namespace
