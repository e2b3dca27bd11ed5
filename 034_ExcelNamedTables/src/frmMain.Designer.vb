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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.cboFilterColumn6 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.cboFilterColumn5 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.cboFilterColumn4 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.cboFilterColumn3 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.cboFilterColumn2 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.cboFilterColumn1 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.cboSortConditionColumn6 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.cboSortConditionColumn5 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.cboSortConditionColumn4 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.cboSortConditionColumn3 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.cboSortConditionColumn2 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.cboSortConditionColumn1 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.lblColumn6 = New Infragistics.Win.Misc.UltraLabel()
        Me.lblColumn5 = New Infragistics.Win.Misc.UltraLabel()
        Me.lblColumn4 = New Infragistics.Win.Misc.UltraLabel()
        Me.lblColumn3 = New Infragistics.Win.Misc.UltraLabel()
        Me.lblColumn2 = New Infragistics.Win.Misc.UltraLabel()
        Me.cboTableStyle = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.grpTableConfiguration = New Infragistics.Win.Misc.UltraGroupBox()
        Me.lblTableNameValue = New Infragistics.Win.Misc.UltraLabel()
        Me.lblTableStyle = New Infragistics.Win.Misc.UltraLabel()
        Me.lblTableName = New Infragistics.Win.Misc.UltraLabel()
        Me.lblSampleTitle = New Infragistics.Win.Misc.UltraLabel()
        Me.panelHeader = New Infragistics.Win.Misc.UltraPanel()
        Me.lblImportantNote = New Infragistics.Win.Misc.UltraLabel()
        Me.lblColumn1 = New Infragistics.Win.Misc.UltraLabel()
        Me.btnExportModifications = New Infragistics.Win.Misc.UltraButton()
        Me.lblFilterHeader = New Infragistics.Win.Misc.UltraLabel()
        Me.lblSortConditionHeader = New Infragistics.Win.Misc.UltraLabel()
        Me.lblColumnNameHeader = New Infragistics.Win.Misc.UltraLabel()
        Me.groupInformation = New Infragistics.Win.Misc.UltraGroupBox()
        CType(Me.cboFilterColumn6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboFilterColumn5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboFilterColumn4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboFilterColumn3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboFilterColumn2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboFilterColumn1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboSortConditionColumn6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboSortConditionColumn5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboSortConditionColumn4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboSortConditionColumn3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboSortConditionColumn2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboSortConditionColumn1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboTableStyle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpTableConfiguration, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpTableConfiguration.SuspendLayout()
        Me.panelHeader.ClientArea.SuspendLayout()
        Me.panelHeader.SuspendLayout()
        CType(Me.groupInformation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.groupInformation.SuspendLayout()
        Me.SuspendLayout()
        '
        'cboFilterColumn6
        '
        Me.cboFilterColumn6.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        resources.ApplyResources(Me.cboFilterColumn6, "cboFilterColumn6")
        Me.cboFilterColumn6.Name = "cboFilterColumn6"
        Me.cboFilterColumn6.ShowOverflowIndicator = True
        '
        'cboFilterColumn5
        '
        Me.cboFilterColumn5.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        resources.ApplyResources(Me.cboFilterColumn5, "cboFilterColumn5")
        Me.cboFilterColumn5.Name = "cboFilterColumn5"
        Me.cboFilterColumn5.ShowOverflowIndicator = True
        '
        'cboFilterColumn4
        '
        Me.cboFilterColumn4.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        resources.ApplyResources(Me.cboFilterColumn4, "cboFilterColumn4")
        Me.cboFilterColumn4.Name = "cboFilterColumn4"
        Me.cboFilterColumn4.ShowOverflowIndicator = True
        '
        'cboFilterColumn3
        '
        Me.cboFilterColumn3.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        resources.ApplyResources(Me.cboFilterColumn3, "cboFilterColumn3")
        Me.cboFilterColumn3.Name = "cboFilterColumn3"
        Me.cboFilterColumn3.ShowOverflowIndicator = True
        '
        'cboFilterColumn2
        '
        Me.cboFilterColumn2.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        resources.ApplyResources(Me.cboFilterColumn2, "cboFilterColumn2")
        Me.cboFilterColumn2.Name = "cboFilterColumn2"
        Me.cboFilterColumn2.ShowOverflowIndicator = True
        '
        'cboFilterColumn1
        '
        Me.cboFilterColumn1.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        resources.ApplyResources(Me.cboFilterColumn1, "cboFilterColumn1")
        Me.cboFilterColumn1.Name = "cboFilterColumn1"
        Me.cboFilterColumn1.ShowOverflowIndicator = True
        '
        'cboSortConditionColumn6
        '
        Me.cboSortConditionColumn6.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboSortConditionColumn6.LimitToList = True
        resources.ApplyResources(Me.cboSortConditionColumn6, "cboSortConditionColumn6")
        Me.cboSortConditionColumn6.Name = "cboSortConditionColumn6"
        Me.cboSortConditionColumn6.ShowOverflowIndicator = True
        '
        'cboSortConditionColumn5
        '
        Me.cboSortConditionColumn5.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboSortConditionColumn5.LimitToList = True
        resources.ApplyResources(Me.cboSortConditionColumn5, "cboSortConditionColumn5")
        Me.cboSortConditionColumn5.Name = "cboSortConditionColumn5"
        Me.cboSortConditionColumn5.ShowOverflowIndicator = True
        '
        'cboSortConditionColumn4
        '
        Me.cboSortConditionColumn4.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboSortConditionColumn4.LimitToList = True
        resources.ApplyResources(Me.cboSortConditionColumn4, "cboSortConditionColumn4")
        Me.cboSortConditionColumn4.Name = "cboSortConditionColumn4"
        Me.cboSortConditionColumn4.ShowOverflowIndicator = True
        '
        'cboSortConditionColumn3
        '
        Me.cboSortConditionColumn3.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboSortConditionColumn3.LimitToList = True
        resources.ApplyResources(Me.cboSortConditionColumn3, "cboSortConditionColumn3")
        Me.cboSortConditionColumn3.Name = "cboSortConditionColumn3"
        Me.cboSortConditionColumn3.ShowOverflowIndicator = True
        '
        'cboSortConditionColumn2
        '
        Me.cboSortConditionColumn2.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboSortConditionColumn2.LimitToList = True
        resources.ApplyResources(Me.cboSortConditionColumn2, "cboSortConditionColumn2")
        Me.cboSortConditionColumn2.Name = "cboSortConditionColumn2"
        Me.cboSortConditionColumn2.ShowOverflowIndicator = True
        '
        'cboSortConditionColumn1
        '
        Me.cboSortConditionColumn1.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboSortConditionColumn1.LimitToList = True
        resources.ApplyResources(Me.cboSortConditionColumn1, "cboSortConditionColumn1")
        Me.cboSortConditionColumn1.Name = "cboSortConditionColumn1"
        Me.cboSortConditionColumn1.ShowOverflowIndicator = True
        '
        'lblColumn6
        '
        resources.ApplyResources(Me.lblColumn6, "lblColumn6")
        Me.lblColumn6.Name = "lblColumn6"
        '
        'lblColumn5
        '
        resources.ApplyResources(Me.lblColumn5, "lblColumn5")
        Me.lblColumn5.Name = "lblColumn5"
        '
        'lblColumn4
        '
        resources.ApplyResources(Me.lblColumn4, "lblColumn4")
        Me.lblColumn4.Name = "lblColumn4"
        '
        'lblColumn3
        '
        resources.ApplyResources(Me.lblColumn3, "lblColumn3")
        Me.lblColumn3.Name = "lblColumn3"
        '
        'lblColumn2
        '
        resources.ApplyResources(Me.lblColumn2, "lblColumn2")
        Me.lblColumn2.Name = "lblColumn2"
        '
        'cboTableStyle
        '
        Me.cboTableStyle.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        resources.ApplyResources(Me.cboTableStyle, "cboTableStyle")
        Me.cboTableStyle.Name = "cboTableStyle"
        Me.cboTableStyle.ShowOverflowIndicator = True
        '
        'grpTableConfiguration
        '
        Me.grpTableConfiguration.Controls.Add(Me.cboTableStyle)
        Me.grpTableConfiguration.Controls.Add(Me.lblTableNameValue)
        Me.grpTableConfiguration.Controls.Add(Me.lblTableStyle)
        Me.grpTableConfiguration.Controls.Add(Me.lblTableName)
        resources.ApplyResources(Me.grpTableConfiguration, "grpTableConfiguration")
        Me.grpTableConfiguration.Name = "grpTableConfiguration"
        '
        'lblTableNameValue
        '
        resources.ApplyResources(Me.lblTableNameValue, "lblTableNameValue")
        Me.lblTableNameValue.Name = "lblTableNameValue"
        '
        'lblTableStyle
        '
        resources.ApplyResources(Me.lblTableStyle, "lblTableStyle")
        Me.lblTableStyle.Name = "lblTableStyle"
        '
        'lblTableName
        '
        resources.ApplyResources(Me.lblTableName, "lblTableName")
        Me.lblTableName.Name = "lblTableName"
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
        Me.panelHeader.ClientArea.Controls.Add(Me.lblSampleTitle)
        resources.ApplyResources(Me.panelHeader, "panelHeader")
        Me.panelHeader.Name = "panelHeader"
        '
        'lblImportantNote
        '
        resources.ApplyResources(Me.lblImportantNote, "lblImportantNote")
        Me.lblImportantNote.Name = "lblImportantNote"
        '
        'lblColumn1
        '
        resources.ApplyResources(Me.lblColumn1, "lblColumn1")
        Me.lblColumn1.Name = "lblColumn1"
        '
        'btnExportModifications
        '
        resources.ApplyResources(Me.btnExportModifications, "btnExportModifications")
        Me.btnExportModifications.Name = "btnExportModifications"
        '
        'lblFilterHeader
        '
        resources.ApplyResources(Me.lblFilterHeader, "lblFilterHeader")
        Me.lblFilterHeader.Name = "lblFilterHeader"
        Me.lblFilterHeader.TextRenderingMode = Infragistics.Win.TextRenderingMode.GDIPlus
        '
        'lblSortConditionHeader
        '
        resources.ApplyResources(Me.lblSortConditionHeader, "lblSortConditionHeader")
        Me.lblSortConditionHeader.Name = "lblSortConditionHeader"
        Me.lblSortConditionHeader.TextRenderingMode = Infragistics.Win.TextRenderingMode.GDIPlus
        '
        'lblColumnNameHeader
        '
        resources.ApplyResources(Me.lblColumnNameHeader, "lblColumnNameHeader")
        Me.lblColumnNameHeader.Name = "lblColumnNameHeader"
        Me.lblColumnNameHeader.TextRenderingMode = Infragistics.Win.TextRenderingMode.GDIPlus
        '
        'groupInformation
        '
        Me.groupInformation.Controls.Add(Me.lblImportantNote)
        resources.ApplyResources(Me.groupInformation, "groupInformation")
        Me.groupInformation.Name = "groupInformation"
        '
        'frmMain
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.cboFilterColumn6)
        Me.Controls.Add(Me.cboFilterColumn5)
        Me.Controls.Add(Me.cboFilterColumn4)
        Me.Controls.Add(Me.cboFilterColumn3)
        Me.Controls.Add(Me.cboFilterColumn2)
        Me.Controls.Add(Me.cboFilterColumn1)
        Me.Controls.Add(Me.cboSortConditionColumn6)
        Me.Controls.Add(Me.cboSortConditionColumn5)
        Me.Controls.Add(Me.cboSortConditionColumn4)
        Me.Controls.Add(Me.cboSortConditionColumn3)
        Me.Controls.Add(Me.cboSortConditionColumn2)
        Me.Controls.Add(Me.cboSortConditionColumn1)
        Me.Controls.Add(Me.lblColumn6)
        Me.Controls.Add(Me.lblColumn5)
        Me.Controls.Add(Me.lblColumn4)
        Me.Controls.Add(Me.lblColumn3)
        Me.Controls.Add(Me.lblColumn2)
        Me.Controls.Add(Me.grpTableConfiguration)
        Me.Controls.Add(Me.panelHeader)
        Me.Controls.Add(Me.lblColumn1)
        Me.Controls.Add(Me.btnExportModifications)
        Me.Controls.Add(Me.lblFilterHeader)
        Me.Controls.Add(Me.lblSortConditionHeader)
        Me.Controls.Add(Me.lblColumnNameHeader)
        Me.Controls.Add(Me.groupInformation)
        Me.MaximizeBox = False
        Me.Name = "frmMain"
        CType(Me.cboFilterColumn6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboFilterColumn5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboFilterColumn4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboFilterColumn3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboFilterColumn2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboFilterColumn1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboSortConditionColumn6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboSortConditionColumn5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboSortConditionColumn4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboSortConditionColumn3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboSortConditionColumn2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboSortConditionColumn1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboTableStyle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpTableConfiguration, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpTableConfiguration.ResumeLayout(False)
        Me.grpTableConfiguration.PerformLayout()
        Me.panelHeader.ClientArea.ResumeLayout(False)
        Me.panelHeader.ResumeLayout(False)
        CType(Me.groupInformation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.groupInformation.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents cboFilterColumn6 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private WithEvents cboFilterColumn5 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private WithEvents cboFilterColumn4 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private WithEvents cboFilterColumn3 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private WithEvents cboFilterColumn2 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private WithEvents cboFilterColumn1 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private WithEvents cboSortConditionColumn6 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private WithEvents cboSortConditionColumn5 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private WithEvents cboSortConditionColumn4 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private WithEvents cboSortConditionColumn3 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private WithEvents cboSortConditionColumn2 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private WithEvents cboSortConditionColumn1 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private WithEvents lblColumn6 As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblColumn5 As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblColumn4 As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblColumn3 As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblColumn2 As Infragistics.Win.Misc.UltraLabel
    Private WithEvents cboTableStyle As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private WithEvents grpTableConfiguration As Infragistics.Win.Misc.UltraGroupBox
    Private WithEvents lblTableNameValue As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblTableStyle As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblTableName As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblSampleTitle As Infragistics.Win.Misc.UltraLabel
    Private WithEvents panelHeader As Infragistics.Win.Misc.UltraPanel
    Private WithEvents lblImportantNote As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblColumn1 As Infragistics.Win.Misc.UltraLabel
    Private WithEvents btnExportModifications As Infragistics.Win.Misc.UltraButton
    Private WithEvents lblFilterHeader As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblSortConditionHeader As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblColumnNameHeader As Infragistics.Win.Misc.UltraLabel
    Private WithEvents groupInformation As Infragistics.Win.Misc.UltraGroupBox

End Class
