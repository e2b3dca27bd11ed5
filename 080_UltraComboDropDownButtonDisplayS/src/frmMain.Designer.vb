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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.lblEnumerationValues = New Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel
        Me.lblUltraCombo = New Infragistics.Win.Misc.UltraLabel
        Me.propertyGrid = New System.Windows.Forms.PropertyGrid
        Me.cboEditor = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.groupInformation = New Infragistics.Win.Misc.UltraGroupBox
        Me.lblImportantNote = New Infragistics.Win.Misc.UltraLabel
        Me.lblSampleTitle = New Infragistics.Win.Misc.UltraLabel
        Me.panelHeader = New Infragistics.Win.Misc.UltraPanel
        CType(Me.cboEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.groupInformation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.groupInformation.SuspendLayout()
        Me.panelHeader.ClientArea.SuspendLayout()
        Me.panelHeader.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblEnumerationValues
        '
        resources.ApplyResources(Me.lblEnumerationValues, "lblEnumerationValues")
        Me.lblEnumerationValues.Name = "lblEnumerationValues"
        Me.lblEnumerationValues.TabStop = True
        '
        'lblUltraCombo
        '
        resources.ApplyResources(Me.lblUltraCombo, "lblUltraCombo")
        Me.lblUltraCombo.Name = "lblUltraCombo"
        '
        'propertyGrid
        '
        resources.ApplyResources(Me.propertyGrid, "propertyGrid")
        Me.propertyGrid.Name = "propertyGrid"
        Me.propertyGrid.PropertySort = System.Windows.Forms.PropertySort.Alphabetical
        Me.propertyGrid.SelectedObject = Me.cboEditor
        '
        'cboEditor
        '
        Me.cboEditor.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        resources.ApplyResources(Me.cboEditor, "cboEditor")
        Me.cboEditor.Name = "cboEditor"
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
        'lblSampleTitle
        '
        resources.ApplyResources(Me.lblSampleTitle, "lblSampleTitle")
        resources.ApplyResources(Appearance1, "Appearance1")
        Me.lblSampleTitle.Appearance = Appearance1
        Me.lblSampleTitle.Name = "lblSampleTitle"
        '
        'panelHeader
        '
        Me.panelHeader.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        '
        'panelHeader.ClientArea
        '
        Me.panelHeader.ClientArea.Controls.Add(Me.lblSampleTitle)
        resources.ApplyResources(Me.panelHeader, "panelHeader")
        Me.panelHeader.Name = "panelHeader"
        '
        'frmMain
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.lblEnumerationValues)
        Me.Controls.Add(Me.lblUltraCombo)
        Me.Controls.Add(Me.propertyGrid)
        Me.Controls.Add(Me.groupInformation)
        Me.Controls.Add(Me.panelHeader)
        Me.Controls.Add(Me.cboEditor)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "frmMain"
        CType(Me.cboEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.groupInformation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.groupInformation.ResumeLayout(False)
        Me.panelHeader.ClientArea.ResumeLayout(False)
        Me.panelHeader.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents lblEnumerationValues As Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel
    Private WithEvents lblUltraCombo As Infragistics.Win.Misc.UltraLabel
    Private WithEvents propertyGrid As System.Windows.Forms.PropertyGrid
    Private WithEvents cboEditor As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private WithEvents groupInformation As Infragistics.Win.Misc.UltraGroupBox
    Private WithEvents lblImportantNote As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblSampleTitle As Infragistics.Win.Misc.UltraLabel
    Private WithEvents panelHeader As Infragistics.Win.Misc.UltraPanel

End Class
