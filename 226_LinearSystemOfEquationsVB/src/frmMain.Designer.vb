Imports Infragistics
Imports Infragistics.Win
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors

Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Private WithEvents groupInformation As UltraGroupBox
    Private WithEvents lblImportantNote As UltraLabel
    Private WithEvents panelHeader As UltraPanel
    Private WithEvents lblSampleTitle As UltraLabel
    Private WithEvents tb1 As UltraTextEditor
    Private WithEvents tb2 As UltraTextEditor
    Private WithEvents tb3 As UltraTextEditor
    Private WithEvents lblOneX1 As UltraLabel
    Private WithEvents lblOneX2 As UltraLabel
    Private WithEvents lblTwoX2 As UltraLabel
    Private WithEvents lblTwoX1 As UltraLabel
    Private WithEvents tb6 As UltraTextEditor
    Private WithEvents tb5 As UltraTextEditor
    Private WithEvents tb4 As UltraTextEditor
    Private WithEvents btnCalculate As UltraButton
    Private WithEvents lblA As UltraLabel
    Private WithEvents tb7 As UltraTextEditor
    Private WithEvents lblResultX2 As UltraLabel
    Private WithEvents tb9 As UltraTextEditor
    Private WithEvents lblResultX1 As UltraLabel
    Private WithEvents tb8 As UltraTextEditor
    Private WithEvents tBlock1 As Infragistics.Win.Misc.UltraLabel
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Dim appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.groupInformation = New Infragistics.Win.Misc.UltraGroupBox()
        Me.lblImportantNote = New Infragistics.Win.Misc.UltraLabel()
        Me.panelHeader = New Infragistics.Win.Misc.UltraPanel()
        Me.lblSampleTitle = New Infragistics.Win.Misc.UltraLabel()
        Me.tb1 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.tb2 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.tb3 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblOneX1 = New Infragistics.Win.Misc.UltraLabel()
        Me.lblOneX2 = New Infragistics.Win.Misc.UltraLabel()
        Me.lblTwoX2 = New Infragistics.Win.Misc.UltraLabel()
        Me.lblTwoX1 = New Infragistics.Win.Misc.UltraLabel()
        Me.tb6 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.tb5 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.tb4 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.btnCalculate = New Infragistics.Win.Misc.UltraButton()
        Me.lblA = New Infragistics.Win.Misc.UltraLabel()
        Me.tb7 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblResultX2 = New Infragistics.Win.Misc.UltraLabel()
        Me.tb9 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblResultX1 = New Infragistics.Win.Misc.UltraLabel()
        Me.tb8 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.tBlock1 = New Infragistics.Win.Misc.UltraLabel()
        CType(Me.groupInformation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.groupInformation.SuspendLayout()
        Me.panelHeader.ClientArea.SuspendLayout()
        Me.panelHeader.SuspendLayout()
        CType(Me.tb1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tb2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tb3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tb6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tb5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tb4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tb7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tb9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tb8, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'panelHeader
        '
        Me.panelHeader.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        Me.panelHeader.ClientArea.Controls.Add(Me.lblSampleTitle)
        resources.ApplyResources(Me.panelHeader, "panelHeader")
        Me.panelHeader.Name = "panelHeader"
        '
        'lblSampleTitle
        '
        resources.ApplyResources(Me.lblSampleTitle, "lblSampleTitle")
        resources.ApplyResources(appearance1, "appearance13")
        resources.ApplyResources(appearance1.FontData, "appearance13.FontData")
        appearance1.ForceApplyResources = "FontData|"
        Me.lblSampleTitle.Appearance = appearance1
        Me.lblSampleTitle.Name = "lblSampleTitle"
        '
        'tb1
        '
        resources.ApplyResources(Me.tb1, "tb1")
        Me.tb1.Name = "tb1"
        '
        'tb2
        '
        resources.ApplyResources(Me.tb2, "tb2")
        Me.tb2.Name = "tb2"
        '
        'tb3
        '
        resources.ApplyResources(Me.tb3, "tb3")
        Me.tb3.Name = "tb3"
        '
        'lblOneX1
        '
        resources.ApplyResources(Me.lblOneX1, "lblOneX1")
        Me.lblOneX1.Name = "lblOneX1"
        '
        'lblOneX2
        '
        resources.ApplyResources(Me.lblOneX2, "lblOneX2")
        Me.lblOneX2.Name = "lblOneX2"
        '
        'lblTwoX2
        '
        resources.ApplyResources(Me.lblTwoX2, "lblTwoX2")
        Me.lblTwoX2.Name = "lblTwoX2"
        '
        'lblTwoX1
        '
        resources.ApplyResources(Me.lblTwoX1, "lblTwoX1")
        Me.lblTwoX1.Name = "lblTwoX1"
        '
        'tb6
        '
        resources.ApplyResources(Me.tb6, "tb6")
        Me.tb6.Name = "tb6"
        '
        'tb5
        '
        resources.ApplyResources(Me.tb5, "tb5")
        Me.tb5.Name = "tb5"
        '
        'tb4
        '
        resources.ApplyResources(Me.tb4, "tb4")
        Me.tb4.Name = "tb4"
        '
        'btnCalculate
        '
        resources.ApplyResources(Me.btnCalculate, "btnCalculate")
        Me.btnCalculate.Name = "btnCalculate"
        '
        'lblA
        '
        resources.ApplyResources(Me.lblA, "lblA")
        Me.lblA.Name = "lblA"
        '
        'tb7
        '
        resources.ApplyResources(Me.tb7, "tb7")
        Me.tb7.Name = "tb7"
        '
        'lblResultX2
        '
        resources.ApplyResources(Me.lblResultX2, "lblResultX2")
        Me.lblResultX2.Name = "lblResultX2"
        '
        'tb9
        '
        resources.ApplyResources(Me.tb9, "tb9")
        Me.tb9.Name = "tb9"
        '
        'lblResultX1
        '
        resources.ApplyResources(Me.lblResultX1, "lblResultX1")
        Me.lblResultX1.Name = "lblResultX1"
        '
        'tb8
        '
        resources.ApplyResources(Me.tb8, "tb8")
        Me.tb8.Name = "tb8"
        '
        'tBlock1
        '
        resources.ApplyResources(Me.tBlock1, "tBlock1")
        Me.tBlock1.Name = "tBlock1"
        '
        'frmMain
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.tBlock1)
        Me.Controls.Add(Me.lblResultX2)
        Me.Controls.Add(Me.tb9)
        Me.Controls.Add(Me.lblResultX1)
        Me.Controls.Add(Me.tb8)
        Me.Controls.Add(Me.lblA)
        Me.Controls.Add(Me.tb7)
        Me.Controls.Add(Me.btnCalculate)
        Me.Controls.Add(Me.lblTwoX2)
        Me.Controls.Add(Me.lblTwoX1)
        Me.Controls.Add(Me.tb6)
        Me.Controls.Add(Me.tb5)
        Me.Controls.Add(Me.tb4)
        Me.Controls.Add(Me.lblOneX2)
        Me.Controls.Add(Me.lblOneX1)
        Me.Controls.Add(Me.tb3)
        Me.Controls.Add(Me.tb2)
        Me.Controls.Add(Me.tb1)
        Me.Controls.Add(Me.groupInformation)
        Me.Controls.Add(Me.panelHeader)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "frmMain"
        CType(Me.groupInformation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.groupInformation.ResumeLayout(False)
        Me.panelHeader.ClientArea.ResumeLayout(False)
        Me.panelHeader.ResumeLayout(False)
        CType(Me.tb1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tb2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tb3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tb6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tb5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tb4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tb7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tb9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tb8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
