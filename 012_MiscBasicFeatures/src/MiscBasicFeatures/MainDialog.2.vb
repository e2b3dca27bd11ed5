' Declares the controls of the main dialog form as fields: Infragistics buttons, tab controls with
' their shared pages, editors, labels, an animation control, a tree, a file-open dialog and four
' toolbar dock areas. Only declarations are made here, so each field is Nothing until a control
' instance is assigned to it.
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.Misc.CommonControls
Imports System.Drawing.Printing
Imports System.Drawing.Drawing2D
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinTree

Namespace MiscBasicFeatures
Partial Public Class MainDialog
    Inherits System.Windows.Forms.Form


#Region "Vars"

    ''' <summary>
    ''' Each field is declared WithEvents, so a method whose Handles clause names the field is
    ''' hooked to the control once one is assigned, and unhooked when the field is reassigned or set
    ''' to Nothing.
    ''' </summary>
    Private WithEvents btnBack As UltraButton
    Private WithEvents btnNext As UltraButton
    Private WithEvents btnClose As UltraButton
    Private WithEvents ultraTabPageControl2 As UltraTabPageControl
    Private WithEvents tabButtonOptions As UltraTabControl
    Private WithEvents ultraTabSharedControlsPage3 As UltraTabSharedControlsPage
    Private WithEvents ultraTabPageControl3 As UltraTabPageControl
    Private WithEvents ultraTabControl2 As UltraTabControl
    Private WithEvents ultraTabSharedControlsPage4 As UltraTabSharedControlsPage
    Private WithEvents ultraTabPageControl5 As UltraTabPageControl
    Private WithEvents btnPlay As UltraButton
    Private WithEvents txtAviFileName As UltraTextEditor
    Private WithEvents lblAnimationSource As UltraLabel
    Private WithEvents cboAnimationBorderStyle As UltraComboEditor
    Private WithEvents cboAnimationSource As UltraComboEditor
    Private WithEvents lblAnimationBorderStyle As UltraLabel
    Private WithEvents chkAnimationAutoCenter As UltraCheckEditor
    Private WithEvents animationControl1 As AnimationControl
    Private WithEvents chkAnimationTransparent As UltraCheckEditor
    Private WithEvents lblAnimationFileName As UltraLabel
    Private WithEvents btnStop As UltraButton
    Private WithEvents ultraTabControl1 As UltraTabControl
    Private WithEvents ultraTabSharedControlsPage1 As UltraTabSharedControlsPage
    Private WithEvents treeList As UltraTree
    ''' <summary>
    ''' This is a standard Windows Forms OpenFileDialog; ShowDialog returns DialogResult.OK and sets
    ''' FileName only when the user confirms a file.
    ''' </summary>
    Private WithEvents openAnimationFileDialog1 As System.Windows.Forms.OpenFileDialog
    ''' <summary>
    ''' The four UltraToolbarsDockArea fields give one dock area per form edge, named left, right,
    ''' top and bottom.
    ''' </summary>
    Private WithEvents _Form1_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Private WithEvents _Form1_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Private WithEvents _Form1_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Private WithEvents lblVistaInfo As UltraLabel
    Private WithEvents _Form1_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea

#End Region
End Class
End Namespace
