<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.groupInformation = New Infragistics.Win.Misc.UltraGroupBox()
        Me.lblImportantNote = New Infragistics.Win.Misc.UltraLabel()
        Me.lblPatternFillMessage = New Infragistics.Win.Misc.UltraLabel()
        Me.grpGradientFill = New Infragistics.Win.Misc.UltraGroupBox()
        Me.lblGradientFillMessage = New Infragistics.Win.Misc.UltraLabel()
        Me.colorGradientSecond = New Infragistics.Win.UltraWinEditors.UltraColorPicker()
        Me.lblSelectGradientColor2 = New Infragistics.Win.Misc.UltraLabel()
        Me.cboGradientType = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.lblGradientType = New Infragistics.Win.Misc.UltraLabel()
        Me.colorGradientFirst = New Infragistics.Win.UltraWinEditors.UltraColorPicker()
        Me.lblSelectGradientColor1 = New Infragistics.Win.Misc.UltraLabel()
        Me.colorPatternColor = New Infragistics.Win.UltraWinEditors.UltraColorPicker()
        Me.grpPatternFill = New Infragistics.Win.Misc.UltraGroupBox()
        Me.lblSelectPatternColor = New Infragistics.Win.Misc.UltraLabel()
        Me.cboPatternStyle = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.lblSelectPatternType = New Infragistics.Win.Misc.UltraLabel()
        Me.colorPatternBackground = New Infragistics.Win.UltraWinEditors.UltraColorPicker()
        Me.lblBackgroundColor = New Infragistics.Win.Misc.UltraLabel()
        Me.lblSampleTitle = New Infragistics.Win.Misc.UltraLabel()
        Me.lblSelectSolidColor = New Infragistics.Win.Misc.UltraLabel()
        Me.btnGenerate = New Infragistics.Win.Misc.UltraButton()
        Me.grpSolidColorFill = New Infragistics.Win.Misc.UltraGroupBox()
        Me.lblSolidColorMessage = New Infragistics.Win.Misc.UltraLabel()
        Me.cboTint = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.lblSelectSolidColorTint = New Infragistics.Win.Misc.UltraLabel()
        Me.colorSolidColor = New Infragistics.Win.UltraWinEditors.UltraColorPicker()
        Me.panelHeader = New Infragistics.Win.Misc.UltraPanel()
        CType(Me.groupInformation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.groupInformation.SuspendLayout()
        CType(Me.grpGradientFill, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpGradientFill.SuspendLayout()
        CType(Me.colorGradientSecond, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboGradientType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.colorGradientFirst, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.colorPatternColor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpPatternFill, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpPatternFill.SuspendLayout()
        CType(Me.cboPatternStyle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.colorPatternBackground, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpSolidColorFill, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpSolidColorFill.SuspendLayout()
        CType(Me.cboTint, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.colorSolidColor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelHeader.ClientArea.SuspendLayout()
        Me.panelHeader.SuspendLayout()
        Me.SuspendLayout()
        '
        'groupInformation
        '
        resources.ApplyResources(Me.groupInformation, "groupInformation")
        Me.groupInformation.Controls.Add(Me.lblImportantNote)
        Me.groupInformation.Name = "groupInformation"
        '
        'lblImportantNote
        '
        resources.ApplyResources(Me.lblImportantNote, "lblImportantNote")
        Me.lblImportantNote.Name = "lblImportantNote"
        '
        'lblPatternFillMessage
        '
        resources.ApplyResources(Me.lblPatternFillMessage, "lblPatternFillMessage")
        Me.lblPatternFillMessage.Name = "lblPatternFillMessage"
        '
        'grpGradientFill
        '
        resources.ApplyResources(Me.grpGradientFill, "grpGradientFill")
        Me.grpGradientFill.Controls.Add(Me.lblGradientFillMessage)
        Me.grpGradientFill.Controls.Add(Me.colorGradientSecond)
        Me.grpGradientFill.Controls.Add(Me.lblSelectGradientColor2)
        Me.grpGradientFill.Controls.Add(Me.cboGradientType)
        Me.grpGradientFill.Controls.Add(Me.lblGradientType)
        Me.grpGradientFill.Controls.Add(Me.colorGradientFirst)
        Me.grpGradientFill.Controls.Add(Me.lblSelectGradientColor1)
        Me.grpGradientFill.Name = "grpGradientFill"
        '
        'lblGradientFillMessage
        '
        resources.ApplyResources(Me.lblGradientFillMessage, "lblGradientFillMessage")
        Me.lblGradientFillMessage.Name = "lblGradientFillMessage"
        '
        'colorGradientSecond
        '
        resources.ApplyResources(Me.colorGradientSecond, "colorGradientSecond")
        Me.colorGradientSecond.Color = System.Drawing.Color.PaleGreen
        Me.colorGradientSecond.Name = "colorGradientSecond"
        Me.colorGradientSecond.ShowOverflowIndicator = True
        '
        'lblSelectGradientColor2
        '
        resources.ApplyResources(Me.lblSelectGradientColor2, "lblSelectGradientColor2")
        Me.lblSelectGradientColor2.Name = "lblSelectGradientColor2"
        '
        'cboGradientType
        '
        resources.ApplyResources(Me.cboGradientType, "cboGradientType")
        Me.cboGradientType.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboGradientType.Name = "cboGradientType"
        Me.cboGradientType.ShowOverflowIndicator = True
        '
        'lblGradientType
        '
        resources.ApplyResources(Me.lblGradientType, "lblGradientType")
        Me.lblGradientType.Name = "lblGradientType"
        '
        'colorGradientFirst
        '
        resources.ApplyResources(Me.colorGradientFirst, "colorGradientFirst")
        Me.colorGradientFirst.Color = System.Drawing.Color.PaleTurquoise
        Me.colorGradientFirst.Name = "colorGradientFirst"
        Me.colorGradientFirst.ShowOverflowIndicator = True
        '
        'lblSelectGradientColor1
        '
        resources.ApplyResources(Me.lblSelectGradientColor1, "lblSelectGradientColor1")
        Me.lblSelectGradientColor1.Name = "lblSelectGradientColor1"
        '
        'colorPatternColor
        '
        resources.ApplyResources(Me.colorPatternColor, "colorPatternColor")
        Me.colorPatternColor.Color = System.Drawing.Color.YellowGreen
        Me.colorPatternColor.Name = "colorPatternColor"
        Me.colorPatternColor.ShowOverflowIndicator = True
        '
        'grpPatternFill
        '
        resources.ApplyResources(Me.grpPatternFill, "grpPatternFill")
        Me.grpPatternFill.Controls.Add(Me.lblPatternFillMessage)
        Me.grpPatternFill.Controls.Add(Me.colorPatternColor)
        Me.grpPatternFill.Controls.Add(Me.lblSelectPatternColor)
        Me.grpPatternFill.Controls.Add(Me.cboPatternStyle)
        Me.grpPatternFill.Controls.Add(Me.lblSelectPatternType)
        Me.grpPatternFill.Controls.Add(Me.colorPatternBackground)
        Me.grpPatternFill.Controls.Add(Me.lblBackgroundColor)
        Me.grpPatternFill.Name = "grpPatternFill"
        '
        'lblSelectPatternColor
        '
        resources.ApplyResources(Me.lblSelectPatternColor, "lblSelectPatternColor")
        Me.lblSelectPatternColor.Name = "lblSelectPatternColor"
        '
        'cboPatternStyle
        '
        resources.ApplyResources(Me.cboPatternStyle, "cboPatternStyle")
        Me.cboPatternStyle.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboPatternStyle.Name = "cboPatternStyle"
        Me.cboPatternStyle.ShowOverflowIndicator = True
        '
        'lblSelectPatternType
        '
        resources.ApplyResources(Me.lblSelectPatternType, "lblSelectPatternType")
        Me.lblSelectPatternType.Name = "lblSelectPatternType"
        '
        'colorPatternBackground
        '
        resources.ApplyResources(Me.colorPatternBackground, "colorPatternBackground")
        Me.colorPatternBackground.Color = System.Drawing.Color.DarkOrange
        Me.colorPatternBackground.Name = "colorPatternBackground"
        Me.colorPatternBackground.ShowOverflowIndicator = True
        '
        'lblBackgroundColor
        '
        resources.ApplyResources(Me.lblBackgroundColor, "lblBackgroundColor")
        Me.lblBackgroundColor.Name = "lblBackgroundColor"
        '
        'lblSampleTitle
        '
        resources.ApplyResources(Me.lblSampleTitle, "lblSampleTitle")
        resources.ApplyResources(Appearance3, "Appearance3")
        Me.lblSampleTitle.Appearance = Appearance3
        Me.lblSampleTitle.Name = "lblSampleTitle"
        '
        'lblSelectSolidColor
        '
        resources.ApplyResources(Me.lblSelectSolidColor, "lblSelectSolidColor")
        Me.lblSelectSolidColor.Name = "lblSelectSolidColor"
        '
        'btnGenerate
        '
        resources.ApplyResources(Me.btnGenerate, "btnGenerate")
        Me.btnGenerate.Name = "btnGenerate"
        '
        'grpSolidColorFill
        '
        resources.ApplyResources(Me.grpSolidColorFill, "grpSolidColorFill")
        Me.grpSolidColorFill.Controls.Add(Me.lblSolidColorMessage)
        Me.grpSolidColorFill.Controls.Add(Me.cboTint)
        Me.grpSolidColorFill.Controls.Add(Me.lblSelectSolidColorTint)
        Me.grpSolidColorFill.Controls.Add(Me.colorSolidColor)
        Me.grpSolidColorFill.Controls.Add(Me.lblSelectSolidColor)
        Me.grpSolidColorFill.Name = "grpSolidColorFill"
        '
        'lblSolidColorMessage
        '
        resources.ApplyResources(Me.lblSolidColorMessage, "lblSolidColorMessage")
        Me.lblSolidColorMessage.Name = "lblSolidColorMessage"
        '
        'cboTint
        '
        resources.ApplyResources(Me.cboTint, "cboTint")
        Me.cboTint.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboTint.Name = "cboTint"
        Me.cboTint.ShowOverflowIndicator = True
        '
        'lblSelectSolidColorTint
        '
        resources.ApplyResources(Me.lblSelectSolidColorTint, "lblSelectSolidColorTint")
        Me.lblSelectSolidColorTint.Name = "lblSelectSolidColorTint"
        '
        'colorSolidColor
        '
        resources.ApplyResources(Me.colorSolidColor, "colorSolidColor")
        Me.colorSolidColor.Color = System.Drawing.Color.LightBlue
        Me.colorSolidColor.Name = "colorSolidColor"
        Me.colorSolidColor.ShowOverflowIndicator = True
        '
        'panelHeader
        '
        resources.ApplyResources(Me.panelHeader, "panelHeader")
        Me.panelHeader.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        '
        'panelHeader.ClientArea
        '
        resources.ApplyResources(Me.panelHeader.ClientArea, "panelHeader.ClientArea")
        Me.panelHeader.ClientArea.Controls.Add(Me.lblSampleTitle)
        Me.panelHeader.Name = "panelHeader"
        '
        'frmMain
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.groupInformation)
        Me.Controls.Add(Me.grpGradientFill)
        Me.Controls.Add(Me.grpPatternFill)
        Me.Controls.Add(Me.btnGenerate)
        Me.Controls.Add(Me.grpSolidColorFill)
        Me.Controls.Add(Me.panelHeader)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "frmMain"
        CType(Me.groupInformation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.groupInformation.ResumeLayout(False)
        CType(Me.grpGradientFill, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpGradientFill.ResumeLayout(False)
        Me.grpGradientFill.PerformLayout()
        CType(Me.colorGradientSecond, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboGradientType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.colorGradientFirst, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.colorPatternColor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpPatternFill, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpPatternFill.ResumeLayout(False)
        Me.grpPatternFill.PerformLayout()
        CType(Me.cboPatternStyle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.colorPatternBackground, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpSolidColorFill, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpSolidColorFill.ResumeLayout(False)
        Me.grpSolidColorFill.PerformLayout()
        CType(Me.cboTint, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.colorSolidColor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelHeader.ClientArea.ResumeLayout(False)
        Me.panelHeader.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents groupInformation As Infragistics.Win.Misc.UltraGroupBox
    Private WithEvents lblImportantNote As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblPatternFillMessage As Infragistics.Win.Misc.UltraLabel
    Private WithEvents grpGradientFill As Infragistics.Win.Misc.UltraGroupBox
    Private WithEvents lblGradientFillMessage As Infragistics.Win.Misc.UltraLabel
    Private WithEvents colorGradientSecond As Infragistics.Win.UltraWinEditors.UltraColorPicker
    Private WithEvents lblSelectGradientColor2 As Infragistics.Win.Misc.UltraLabel
    Private WithEvents cboGradientType As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private WithEvents lblGradientType As Infragistics.Win.Misc.UltraLabel
    Private WithEvents colorGradientFirst As Infragistics.Win.UltraWinEditors.UltraColorPicker
    Private WithEvents lblSelectGradientColor1 As Infragistics.Win.Misc.UltraLabel
    Private WithEvents colorPatternColor As Infragistics.Win.UltraWinEditors.UltraColorPicker
    Private WithEvents grpPatternFill As Infragistics.Win.Misc.UltraGroupBox
    Private WithEvents lblSelectPatternColor As Infragistics.Win.Misc.UltraLabel
    Private WithEvents cboPatternStyle As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private WithEvents lblSelectPatternType As Infragistics.Win.Misc.UltraLabel
    Private WithEvents colorPatternBackground As Infragistics.Win.UltraWinEditors.UltraColorPicker
    Private WithEvents lblBackgroundColor As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblSampleTitle As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblSelectSolidColor As Infragistics.Win.Misc.UltraLabel
    Private WithEvents btnGenerate As Infragistics.Win.Misc.UltraButton
    Private WithEvents grpSolidColorFill As Infragistics.Win.Misc.UltraGroupBox
    Private WithEvents lblSolidColorMessage As Infragistics.Win.Misc.UltraLabel
    Private WithEvents cboTint As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private WithEvents lblSelectSolidColorTint As Infragistics.Win.Misc.UltraLabel
    Private WithEvents colorSolidColor As Infragistics.Win.UltraWinEditors.UltraColorPicker
    Private WithEvents panelHeader As Infragistics.Win.Misc.UltraPanel

End Class
