Namespace MiscBasicFeatures
Partial Public Class MainDialog
    Inherits System.Windows.Forms.Form

    <System.STAThread()>
    Public Shared Sub Main()
        System.Windows.Forms.Application.Run(New MainDialog())
    End Sub

    Public Sub New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private WithEvents textBox1 As System.Windows.Forms.TextBox
    Private WithEvents ultraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Private WithEvents numLabelBorderPadding As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Private WithEvents colorLabelImageTransparentColor As Infragistics.Win.UltraWinEditors.UltraColorPicker
    Private WithEvents txtLabelText As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Private WithEvents chkLabelAutoSize As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Private WithEvents lblBorderStyleOuter As Infragistics.Win.Misc.UltraLabel
    Private WithEvents cboBorderStyleInner As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private WithEvents cboBorderStyleOuter As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private WithEvents lblBorderStyleInner As Infragistics.Win.Misc.UltraLabel
    Private WithEvents chkLabelHotTracking As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Private WithEvents chkLabelUseMnemonic As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Private WithEvents chkLabelWrapText As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Private WithEvents lblLabelText As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblLabelImageTransparentColor As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblLabelBorderPadding As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblLabelPadding As Infragistics.Win.Misc.UltraLabel
    Private WithEvents numLabelPadding As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Private WithEvents ultraTabPageControl6 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Private WithEvents propGridLabelAppearances As System.Windows.Forms.PropertyGrid
    Private WithEvents ultraTabPageControl7 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Private WithEvents lblSample5 As Infragistics.Win.Misc.UltraLabel
    Private WithEvents panel2 As System.Windows.Forms.Panel
    Private WithEvents lblSample6 As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblSample7 As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblSample1 As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblSample2 As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblSample3 As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblSample4 As Infragistics.Win.Misc.UltraLabel
    Private WithEvents ultraTabPageControl8 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Private WithEvents propertyGridLabel As System.Windows.Forms.PropertyGrid
    Private WithEvents ultraLabel1 As Infragistics.Win.Misc.UltraLabel
    Private WithEvents ultraTabPageControl9 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Private WithEvents lblButtonShapes As Infragistics.Win.Misc.UltraLabel
    Private WithEvents cboButtonStyle As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private WithEvents chkAutoSize As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Private WithEvents chkAutoRepeat As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Private WithEvents chkButtonSupportThemes As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Private WithEvents chkShowFocusRect As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Private WithEvents lblButtonPadding As Infragistics.Win.Misc.UltraLabel
    Private WithEvents txtButtonText As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Private WithEvents cboShapes As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private WithEvents numButtonPadding As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Private WithEvents chkButtonWrapText As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Private WithEvents chkShowOutline As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Private WithEvents colorButtonImageTransparentColor As Infragistics.Win.UltraWinEditors.UltraColorPicker
    Private WithEvents lblButtonImageTransparentColor As Infragistics.Win.Misc.UltraLabel
End Class
End Namespace
