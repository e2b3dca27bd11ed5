Partial Class PrinterSettingsControl
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents grpOrientation As System.Windows.Forms.GroupBox
    Friend WithEvents picOrientation As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents optOrientation As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Friend WithEvents grpPage As System.Windows.Forms.GroupBox
    Friend WithEvents chkColor As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents trePrinterResolutions As Infragistics.Win.UltraWinTree.UltraTree
    Friend WithEvents lblPrinterResolution As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents grpMargins As System.Windows.Forms.GroupBox
    Friend WithEvents mskMarginsLeft As Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
    Friend WithEvents lblMarginsRight As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblMarginsBottom As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblMarginsLeft As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblMarginsTop As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents mskMarginsBottom As Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
    Friend WithEvents mskMarginsTop As Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
    Friend WithEvents mskMarginsRight As Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
    Friend WithEvents grpPaper As System.Windows.Forms.GroupBox
    Friend WithEvents cboPaperSource As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents lblPaperSource As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblPaperTypeDimensions As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblPaperTypeWidth As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents trePaperType As Infragistics.Win.UltraWinTree.UltraTree
    Friend WithEvents txtDimensionsWidth As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lblPaperType As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtDimensionsHeight As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lblPaperTypeHeight As Infragistics.Win.Misc.UltraLabel

    'Required by the Windows Form Designer
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PrinterSettingsControl))
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.grpOrientation = New System.Windows.Forms.GroupBox
        Me.picOrientation = New Infragistics.Win.UltraWinEditors.UltraPictureBox
        Me.optOrientation = New Infragistics.Win.UltraWinEditors.UltraOptionSet
        Me.grpPage = New System.Windows.Forms.GroupBox
        Me.chkColor = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.trePrinterResolutions = New Infragistics.Win.UltraWinTree.UltraTree
        Me.lblPrinterResolution = New Infragistics.Win.Misc.UltraLabel
        Me.grpMargins = New System.Windows.Forms.GroupBox
        Me.mskMarginsLeft = New Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
        Me.lblMarginsRight = New Infragistics.Win.Misc.UltraLabel
        Me.lblMarginsBottom = New Infragistics.Win.Misc.UltraLabel
        Me.lblMarginsLeft = New Infragistics.Win.Misc.UltraLabel
        Me.lblMarginsTop = New Infragistics.Win.Misc.UltraLabel
        Me.mskMarginsBottom = New Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
        Me.mskMarginsTop = New Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
        Me.mskMarginsRight = New Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
        Me.grpPaper = New System.Windows.Forms.GroupBox
        Me.cboPaperSource = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.lblPaperSource = New Infragistics.Win.Misc.UltraLabel
        Me.lblPaperTypeDimensions = New Infragistics.Win.Misc.UltraLabel
        Me.lblPaperTypeWidth = New Infragistics.Win.Misc.UltraLabel
        Me.trePaperType = New Infragistics.Win.UltraWinTree.UltraTree
        Me.txtDimensionsWidth = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.lblPaperType = New Infragistics.Win.Misc.UltraLabel
        Me.txtDimensionsHeight = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.lblPaperTypeHeight = New Infragistics.Win.Misc.UltraLabel
        Me.grpOrientation.SuspendLayout()
        CType(Me.optOrientation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpPage.SuspendLayout()
        CType(Me.chkColor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trePrinterResolutions, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpMargins.SuspendLayout()
        Me.grpPaper.SuspendLayout()
        CType(Me.cboPaperSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trePaperType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDimensionsWidth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDimensionsHeight, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grpOrientation
        '
        Me.grpOrientation.Controls.Add(Me.picOrientation)
        Me.grpOrientation.Controls.Add(Me.optOrientation)
        resources.ApplyResources(Me.grpOrientation, "grpOrientation")
        Me.grpOrientation.Name = "grpOrientation"
        Me.grpOrientation.TabStop = False
        '
        'picOrientation
        '
        Me.picOrientation.BorderShadowColor = System.Drawing.Color.Empty
        Me.picOrientation.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        resources.ApplyResources(Me.picOrientation, "picOrientation")
        Me.picOrientation.MaintainAspectRatio = False
        Me.picOrientation.Name = "picOrientation"
        Me.picOrientation.Padding = New System.Drawing.Size(2, 2)
        '
        'optOrientation
        '
        Me.optOrientation.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        ValueListItem1.DataValue = CType(False, Object)
        resources.ApplyResources(ValueListItem1, "ValueListItem1")
        ValueListItem1.ForceApplyResources = ""
        ValueListItem2.DataValue = CType(True, Object)
        resources.ApplyResources(ValueListItem2, "ValueListItem2")
        ValueListItem2.ForceApplyResources = ""
        Me.optOrientation.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2})
        Me.optOrientation.ItemSpacingVertical = 10
        resources.ApplyResources(Me.optOrientation, "optOrientation")
        Me.optOrientation.Name = "optOrientation"
        Me.optOrientation.TextIndentation = 2
        '
        'grpPage
        '
        Me.grpPage.Controls.Add(Me.chkColor)
        Me.grpPage.Controls.Add(Me.trePrinterResolutions)
        Me.grpPage.Controls.Add(Me.lblPrinterResolution)
        resources.ApplyResources(Me.grpPage, "grpPage")
        Me.grpPage.Name = "grpPage"
        Me.grpPage.TabStop = False
        '
        'chkColor
        '
        resources.ApplyResources(Me.chkColor, "chkColor")
        Me.chkColor.Name = "chkColor"
        '
        'trePrinterResolutions
        '
        resources.ApplyResources(Me.trePrinterResolutions, "trePrinterResolutions")
        Me.trePrinterResolutions.Name = "trePrinterResolutions"
        '
        'lblPrinterResolution
        '
        resources.ApplyResources(Me.lblPrinterResolution, "lblPrinterResolution")
        Me.lblPrinterResolution.Name = "lblPrinterResolution"
        '
        'grpMargins
        '
        Me.grpMargins.Controls.Add(Me.mskMarginsLeft)
        Me.grpMargins.Controls.Add(Me.lblMarginsRight)
        Me.grpMargins.Controls.Add(Me.lblMarginsBottom)
        Me.grpMargins.Controls.Add(Me.lblMarginsLeft)
        Me.grpMargins.Controls.Add(Me.lblMarginsTop)
        Me.grpMargins.Controls.Add(Me.mskMarginsBottom)
        Me.grpMargins.Controls.Add(Me.mskMarginsTop)
        Me.grpMargins.Controls.Add(Me.mskMarginsRight)
        resources.ApplyResources(Me.grpMargins, "grpMargins")
        Me.grpMargins.Name = "grpMargins"
        Me.grpMargins.TabStop = False
        '
        'mskMarginsLeft
        '
        Me.mskMarginsLeft.EditAs = Infragistics.Win.UltraWinMaskedEdit.EditAsType.Double
        Me.mskMarginsLeft.InputMask = "nnn.nnn"
        resources.ApplyResources(Me.mskMarginsLeft, "mskMarginsLeft")
        Me.mskMarginsLeft.MinValue = CType(0, Object)
        Me.mskMarginsLeft.Name = "mskMarginsLeft"
        Me.mskMarginsLeft.NonAutoSizeHeight = 20
        Me.mskMarginsLeft.Nullable = False
        Me.mskMarginsLeft.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        '
        'lblMarginsRight
        '
        resources.ApplyResources(Me.lblMarginsRight, "lblMarginsRight")
        Me.lblMarginsRight.Name = "lblMarginsRight"
        '
        'lblMarginsBottom
        '
        resources.ApplyResources(Me.lblMarginsBottom, "lblMarginsBottom")
        Me.lblMarginsBottom.Name = "lblMarginsBottom"
        '
        'lblMarginsLeft
        '
        resources.ApplyResources(Me.lblMarginsLeft, "lblMarginsLeft")
        Me.lblMarginsLeft.Name = "lblMarginsLeft"
        '
        'lblMarginsTop
        '
        resources.ApplyResources(Me.lblMarginsTop, "lblMarginsTop")
        Me.lblMarginsTop.Name = "lblMarginsTop"
        '
        'mskMarginsBottom
        '
        Me.mskMarginsBottom.EditAs = Infragistics.Win.UltraWinMaskedEdit.EditAsType.Double
        Me.mskMarginsBottom.InputMask = "nnn.nnn"
        resources.ApplyResources(Me.mskMarginsBottom, "mskMarginsBottom")
        Me.mskMarginsBottom.MinValue = CType(0, Object)
        Me.mskMarginsBottom.Name = "mskMarginsBottom"
        Me.mskMarginsBottom.NonAutoSizeHeight = 20
        Me.mskMarginsBottom.Nullable = False
        Me.mskMarginsBottom.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        '
        'mskMarginsTop
        '
        Me.mskMarginsTop.EditAs = Infragistics.Win.UltraWinMaskedEdit.EditAsType.Double
        Me.mskMarginsTop.InputMask = "nnn.nnn"
        resources.ApplyResources(Me.mskMarginsTop, "mskMarginsTop")
        Me.mskMarginsTop.MinValue = CType(0, Object)
        Me.mskMarginsTop.Name = "mskMarginsTop"
        Me.mskMarginsTop.NonAutoSizeHeight = 20
        Me.mskMarginsTop.Nullable = False
        Me.mskMarginsTop.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        '
        'mskMarginsRight
        '
        Me.mskMarginsRight.EditAs = Infragistics.Win.UltraWinMaskedEdit.EditAsType.Double
        Me.mskMarginsRight.InputMask = "nnn.nnn"
        resources.ApplyResources(Me.mskMarginsRight, "mskMarginsRight")
        Me.mskMarginsRight.MinValue = CType(0, Object)
        Me.mskMarginsRight.Name = "mskMarginsRight"
        Me.mskMarginsRight.NonAutoSizeHeight = 20
        Me.mskMarginsRight.Nullable = False
        Me.mskMarginsRight.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        '
        'grpPaper
        '
        Me.grpPaper.Controls.Add(Me.cboPaperSource)
        Me.grpPaper.Controls.Add(Me.lblPaperSource)
        Me.grpPaper.Controls.Add(Me.lblPaperTypeDimensions)
        Me.grpPaper.Controls.Add(Me.lblPaperTypeWidth)
        Me.grpPaper.Controls.Add(Me.trePaperType)
        Me.grpPaper.Controls.Add(Me.txtDimensionsWidth)
        Me.grpPaper.Controls.Add(Me.lblPaperType)
        Me.grpPaper.Controls.Add(Me.txtDimensionsHeight)
        Me.grpPaper.Controls.Add(Me.lblPaperTypeHeight)
        resources.ApplyResources(Me.grpPaper, "grpPaper")
        Me.grpPaper.Name = "grpPaper"
        Me.grpPaper.TabStop = False
        '
        'cboPaperSource
        '
        Me.cboPaperSource.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        resources.ApplyResources(Me.cboPaperSource, "cboPaperSource")
        Me.cboPaperSource.Name = "cboPaperSource"
        '
        'lblPaperSource
        '
        resources.ApplyResources(Me.lblPaperSource, "lblPaperSource")
        Me.lblPaperSource.Name = "lblPaperSource"
        '
        'lblPaperTypeDimensions
        '
        resources.ApplyResources(Me.lblPaperTypeDimensions, "lblPaperTypeDimensions")
        Me.lblPaperTypeDimensions.Name = "lblPaperTypeDimensions"
        '
        'lblPaperTypeWidth
        '
        resources.ApplyResources(Me.lblPaperTypeWidth, "lblPaperTypeWidth")
        Me.lblPaperTypeWidth.Name = "lblPaperTypeWidth"
        '
        'trePaperType
        '
        resources.ApplyResources(Me.trePaperType, "trePaperType")
        Me.trePaperType.Name = "trePaperType"
        '
        'txtDimensionsWidth
        '
        resources.ApplyResources(Appearance1, "Appearance1")
        Me.txtDimensionsWidth.Appearance = Appearance1
        resources.ApplyResources(Me.txtDimensionsWidth, "txtDimensionsWidth")
        Me.txtDimensionsWidth.Name = "txtDimensionsWidth"
        Me.txtDimensionsWidth.ReadOnly = True
        '
        'lblPaperType
        '
        resources.ApplyResources(Me.lblPaperType, "lblPaperType")
        Me.lblPaperType.Name = "lblPaperType"
        '
        'txtDimensionsHeight
        '
        resources.ApplyResources(Appearance2, "Appearance2")
        Me.txtDimensionsHeight.Appearance = Appearance2
        resources.ApplyResources(Me.txtDimensionsHeight, "txtDimensionsHeight")
        Me.txtDimensionsHeight.Name = "txtDimensionsHeight"
        Me.txtDimensionsHeight.ReadOnly = True
        '
        'lblPaperTypeHeight
        '
        resources.ApplyResources(Me.lblPaperTypeHeight, "lblPaperTypeHeight")
        Me.lblPaperTypeHeight.Name = "lblPaperTypeHeight"
        '
        'PrinterSettingsControl
        '
        Me.Controls.Add(Me.grpOrientation)
        Me.Controls.Add(Me.grpPage)
        Me.Controls.Add(Me.grpMargins)
        Me.Controls.Add(Me.grpPaper)
        Me.Name = "PrinterSettingsControl"
        resources.ApplyResources(Me, "$this")
        Me.grpOrientation.ResumeLayout(False)
        CType(Me.optOrientation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpPage.ResumeLayout(False)
        Me.grpPage.PerformLayout()
        CType(Me.chkColor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trePrinterResolutions, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpMargins.ResumeLayout(False)
        Me.grpMargins.PerformLayout()
        Me.grpPaper.ResumeLayout(False)
        Me.grpPaper.PerformLayout()
        CType(Me.cboPaperSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trePaperType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDimensionsWidth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDimensionsHeight, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
