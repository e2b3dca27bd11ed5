<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FindDialog
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FindDialog))
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem3 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem4 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem5 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Me.btnFindAll = New Infragistics.Win.Misc.UltraButton()
        Me.grpResultOptions = New Infragistics.Win.Misc.UltraExpandableGroupBox()
        Me.ultraExpandableGroupBoxPanel2 = New Infragistics.Win.Misc.UltraExpandableGroupBoxPanel()
        Me.chkKeepModifiedFilesOpen = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.chkDisplayFileNamesOnly = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.grpFindOptions = New Infragistics.Win.Misc.UltraExpandableGroupBox()
        Me.ultraExpandableGroupBoxPanel1 = New Infragistics.Win.Misc.UltraExpandableGroupBoxPanel()
        Me.cmboUse = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.chkMatchWholeWord = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.chkMatchCase = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.chkUse = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.lblFindWhat = New Infragistics.Win.Misc.UltraLabel()
        Me.cmboFindWhat = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        CType(Me.grpResultOptions, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpResultOptions.SuspendLayout()
        Me.ultraExpandableGroupBoxPanel2.SuspendLayout()
        CType(Me.chkKeepModifiedFilesOpen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkDisplayFileNamesOnly, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpFindOptions, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpFindOptions.SuspendLayout()
        Me.ultraExpandableGroupBoxPanel1.SuspendLayout()
        CType(Me.cmboUse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMatchWholeWord, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMatchCase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkUse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmboFindWhat, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnFindAll
        '
        resources.ApplyResources(Me.btnFindAll, "btnFindAll")
        Me.btnFindAll.Name = "btnFindAll"
        '
        'grpResultOptions
        '
        Me.grpResultOptions.Controls.Add(Me.ultraExpandableGroupBoxPanel2)
        Me.grpResultOptions.ExpandedSize = New System.Drawing.Size(280, 168)
        resources.ApplyResources(Me.grpResultOptions, "grpResultOptions")
        Me.grpResultOptions.Name = "grpResultOptions"
        '
        'ultraExpandableGroupBoxPanel2
        '
        Me.ultraExpandableGroupBoxPanel2.Controls.Add(Me.chkKeepModifiedFilesOpen)
        Me.ultraExpandableGroupBoxPanel2.Controls.Add(Me.chkDisplayFileNamesOnly)
        resources.ApplyResources(Me.ultraExpandableGroupBoxPanel2, "ultraExpandableGroupBoxPanel2")
        Me.ultraExpandableGroupBoxPanel2.Name = "ultraExpandableGroupBoxPanel2"
        '
        'chkKeepModifiedFilesOpen
        '
        resources.ApplyResources(Me.chkKeepModifiedFilesOpen, "chkKeepModifiedFilesOpen")
        Me.chkKeepModifiedFilesOpen.Name = "chkKeepModifiedFilesOpen"
        '
        'chkDisplayFileNamesOnly
        '
        resources.ApplyResources(Me.chkDisplayFileNamesOnly, "chkDisplayFileNamesOnly")
        Me.chkDisplayFileNamesOnly.Name = "chkDisplayFileNamesOnly"
        '
        'grpFindOptions
        '
        Me.grpFindOptions.Controls.Add(Me.ultraExpandableGroupBoxPanel1)
        Me.grpFindOptions.ExpandedSize = New System.Drawing.Size(280, 168)
        resources.ApplyResources(Me.grpFindOptions, "grpFindOptions")
        Me.grpFindOptions.Name = "grpFindOptions"
        '
        'ultraExpandableGroupBoxPanel1
        '
        Me.ultraExpandableGroupBoxPanel1.Controls.Add(Me.cmboUse)
        Me.ultraExpandableGroupBoxPanel1.Controls.Add(Me.chkMatchWholeWord)
        Me.ultraExpandableGroupBoxPanel1.Controls.Add(Me.chkMatchCase)
        Me.ultraExpandableGroupBoxPanel1.Controls.Add(Me.chkUse)
        resources.ApplyResources(Me.ultraExpandableGroupBoxPanel1, "ultraExpandableGroupBoxPanel1")
        Me.ultraExpandableGroupBoxPanel1.Name = "ultraExpandableGroupBoxPanel1"
        '
        'cmboUse
        '
        Me.cmboUse.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        ValueListItem1.DataValue = "ValueListItem1"
        resources.ApplyResources(ValueListItem1, "ValueListItem1")
        ValueListItem1.ForceApplyResources = ""
        ValueListItem2.DataValue = "ValueListItem0"
        resources.ApplyResources(ValueListItem2, "ValueListItem2")
        ValueListItem2.ForceApplyResources = ""
        Me.cmboUse.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2})
        resources.ApplyResources(Me.cmboUse, "cmboUse")
        Me.cmboUse.Name = "cmboUse"
        '
        'chkMatchWholeWord
        '
        resources.ApplyResources(Me.chkMatchWholeWord, "chkMatchWholeWord")
        Me.chkMatchWholeWord.Name = "chkMatchWholeWord"
        '
        'chkMatchCase
        '
        resources.ApplyResources(Me.chkMatchCase, "chkMatchCase")
        Me.chkMatchCase.Name = "chkMatchCase"
        '
        'chkUse
        '
        Me.chkUse.Checked = True
        Me.chkUse.CheckState = System.Windows.Forms.CheckState.Checked
        resources.ApplyResources(Me.chkUse, "chkUse")
        Me.chkUse.Name = "chkUse"
        '
        'lblFindWhat
        '
        resources.ApplyResources(Me.lblFindWhat, "lblFindWhat")
        Me.lblFindWhat.Name = "lblFindWhat"
        '
        'cmboFindWhat
        '
        ValueListItem3.DataValue = "ValueListItem0"
        resources.ApplyResources(ValueListItem3, "ValueListItem3")
        ValueListItem3.ForceApplyResources = ""
        ValueListItem4.DataValue = "ValueListItem1"
        resources.ApplyResources(ValueListItem4, "ValueListItem4")
        ValueListItem4.ForceApplyResources = ""
        ValueListItem5.DataValue = "ValueListItem2"
        resources.ApplyResources(ValueListItem5, "ValueListItem5")
        ValueListItem5.ForceApplyResources = ""
        Me.cmboFindWhat.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem3, ValueListItem4, ValueListItem5})
        resources.ApplyResources(Me.cmboFindWhat, "cmboFindWhat")
        Me.cmboFindWhat.Name = "cmboFindWhat"
        '
        'FindDialog
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.btnFindAll)
        Me.Controls.Add(Me.grpResultOptions)
        Me.Controls.Add(Me.grpFindOptions)
        Me.Controls.Add(Me.lblFindWhat)
        Me.Controls.Add(Me.cmboFindWhat)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "FindDialog"
        CType(Me.grpResultOptions, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpResultOptions.ResumeLayout(False)
        Me.ultraExpandableGroupBoxPanel2.ResumeLayout(False)
        CType(Me.chkKeepModifiedFilesOpen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkDisplayFileNamesOnly, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpFindOptions, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpFindOptions.ResumeLayout(False)
        Me.ultraExpandableGroupBoxPanel1.ResumeLayout(False)
        Me.ultraExpandableGroupBoxPanel1.PerformLayout()
        CType(Me.cmboUse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkMatchWholeWord, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkMatchCase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkUse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmboFindWhat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents btnFindAll As Infragistics.Win.Misc.UltraButton
    Friend WithEvents grpResultOptions As Infragistics.Win.Misc.UltraExpandableGroupBox
    Friend WithEvents ultraExpandableGroupBoxPanel2 As Infragistics.Win.Misc.UltraExpandableGroupBoxPanel
    Friend WithEvents chkKeepModifiedFilesOpen As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents chkDisplayFileNamesOnly As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents grpFindOptions As Infragistics.Win.Misc.UltraExpandableGroupBox
    Friend WithEvents ultraExpandableGroupBoxPanel1 As Infragistics.Win.Misc.UltraExpandableGroupBoxPanel
    Friend WithEvents cmboUse As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents chkMatchWholeWord As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents chkMatchCase As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents chkUse As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents lblFindWhat As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cmboFindWhat As Infragistics.Win.UltraWinEditors.UltraComboEditor

End Class
