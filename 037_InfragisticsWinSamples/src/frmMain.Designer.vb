Imports System.ComponentModel
Imports System.Drawing

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Dispose"

    <DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

#End Region ' Dispose

    Private components As System.ComponentModel.IContainer

#Region "InitializeComponent"

    <DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Dim appearance As New Appearance()
        Dim valueListItem As New ValueListItem()
        Dim valueListItem2 As New ValueListItem()
        Dim valueListItem3 As New ValueListItem()
        Dim valueListItem4 As New ValueListItem()
        Dim valueListItem5 As New ValueListItem()
        Me.tabControl1 = New System.Windows.Forms.TabControl()
        Me.tpCheckBox = New System.Windows.Forms.TabPage()
        Me.propGridCheckBox = New System.Windows.Forms.PropertyGrid()
        Me.tpRadioButton = New System.Windows.Forms.TabPage()
        Me.propGridRadioButton = New System.Windows.Forms.PropertyGrid()
        Me.lblStyle = New System.Windows.Forms.Label()
        Me.ultraCheckEditor3 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.cboGlyphStyle = New System.Windows.Forms.ComboBox()
        Me.ultraCheckEditor2 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.ultraOptionSet1 = New Infragistics.Win.UltraWinEditors.UltraOptionSet()
        Me.ultraCheckEditor1 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.tabControl1.SuspendLayout()
        Me.tpCheckBox.SuspendLayout()
        Me.tpRadioButton.SuspendLayout()
        DirectCast(Me.ultraCheckEditor3, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.ultraCheckEditor2, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.ultraOptionSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.ultraCheckEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        ' 
        ' tabControl1
        ' 
        resources.ApplyResources(Me.tabControl1, "tabControl1")
        Me.tabControl1.Controls.Add(Me.tpCheckBox)
        Me.tabControl1.Controls.Add(Me.tpRadioButton)
        Me.tabControl1.Name = "tabControl1"
        Me.tabControl1.SelectedIndex = 0
        ' 
        ' tpCheckBox
        ' 
        Me.tpCheckBox.Controls.Add(Me.propGridCheckBox)
        resources.ApplyResources(Me.tpCheckBox, "tpCheckBox")
        Me.tpCheckBox.Name = "tpCheckBox"
        Me.tpCheckBox.UseVisualStyleBackColor = True
        ' 
        ' propGridCheckBox
        ' 
        resources.ApplyResources(Me.propGridCheckBox, "propGridCheckBox")
        Me.propGridCheckBox.Name = "propGridCheckBox"
        ' 
        ' tpRadioButton
        ' 
        Me.tpRadioButton.Controls.Add(Me.propGridRadioButton)
        resources.ApplyResources(Me.tpRadioButton, "tpRadioButton")
        Me.tpRadioButton.Name = "tpRadioButton"
        Me.tpRadioButton.UseVisualStyleBackColor = True
        ' 
        ' propGridRadioButton
        ' 
        resources.ApplyResources(Me.propGridRadioButton, "propGridRadioButton")
        Me.propGridRadioButton.Name = "propGridRadioButton"
        ' 
        ' lblStyle
        ' 
        resources.ApplyResources(Me.lblStyle, "lblStyle")
        Me.lblStyle.Name = "lblStyle"
        ' 
        ' ultraCheckEditor3
        ' 
        Me.ultraCheckEditor3.Checked = True
        Me.ultraCheckEditor3.CheckState = System.Windows.Forms.CheckState.Indeterminate
        resources.ApplyResources(Me.ultraCheckEditor3, "ultraCheckEditor3")
        Me.ultraCheckEditor3.Name = "ultraCheckEditor3"
        Me.ultraCheckEditor3.ThreeState = True
        ' 
        ' cboGlyphStyle
        ' 
        Me.cboGlyphStyle.FormattingEnabled = True
        resources.ApplyResources(Me.cboGlyphStyle, "cboGlyphStyle")
        Me.cboGlyphStyle.Name = "cboGlyphStyle"
        ' 
        ' ultraCheckEditor2
        ' 
        resources.ApplyResources(Me.ultraCheckEditor2, "ultraCheckEditor2")
        Me.ultraCheckEditor2.Name = "ultraCheckEditor2"
        Me.ultraCheckEditor2.ThreeState = True
        ' 
        ' ultraOptionSet1
        ' 
        resources.ApplyResources(Me.ultraOptionSet1, "ultraOptionSet1")
        appearance.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.ultraOptionSet1.Appearance = appearance
        Me.ultraOptionSet1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        Me.ultraOptionSet1.ItemOrigin = New System.Drawing.Point(3, 0)
        valueListItem.DataValue = 1
        resources.ApplyResources(valueListItem, "valueListItem1")
        valueListItem.ForceApplyResources = ""
        valueListItem2.DataValue = 2
        resources.ApplyResources(valueListItem2, "valueListItem2")
        valueListItem2.ForceApplyResources = ""
        valueListItem3.DataValue = 3
        resources.ApplyResources(valueListItem3, "valueListItem3")
        valueListItem3.ForceApplyResources = ""
        valueListItem4.DataValue = 4
        resources.ApplyResources(valueListItem4, "valueListItem4")
        valueListItem4.ForceApplyResources = ""
        valueListItem5.DataValue = 5
        resources.ApplyResources(valueListItem5, "valueListItem5")
        valueListItem5.ForceApplyResources = ""
        Me.ultraOptionSet1.Items.AddRange(New Infragistics.Win.ValueListItem() {valueListItem, valueListItem2, valueListItem3, valueListItem4, valueListItem5})
        Me.ultraOptionSet1.ItemSpacingVertical = 15
        Me.ultraOptionSet1.Name = "ultraOptionSet1"
        Me.ultraOptionSet1.TextIndentation = 3
        ' 
        ' ultraCheckEditor1
        ' 
        Me.ultraCheckEditor1.Checked = True
        Me.ultraCheckEditor1.CheckState = System.Windows.Forms.CheckState.Checked
        resources.ApplyResources(Me.ultraCheckEditor1, "ultraCheckEditor1")
        Me.ultraCheckEditor1.Name = "ultraCheckEditor1"
        Me.ultraCheckEditor1.ThreeState = True
        Me.ultraCheckEditor1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        ' 
        ' frmMain
        ' 
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb((CInt(CByte((250)))), (CInt(CByte((250)))), (CInt(CByte((250)))))
        Me.Controls.Add(Me.tabControl1)
        Me.Controls.Add(Me.lblStyle)
        Me.Controls.Add(Me.ultraCheckEditor3)
        Me.Controls.Add(Me.cboGlyphStyle)
        Me.Controls.Add(Me.ultraCheckEditor2)
        Me.Controls.Add(Me.ultraOptionSet1)
        Me.Controls.Add(Me.ultraCheckEditor1)
        Me.Name = "frmMain"
        Me.tabControl1.ResumeLayout(False)
        Me.tpCheckBox.ResumeLayout(False)
        Me.tpRadioButton.ResumeLayout(False)
        DirectCast(Me.ultraCheckEditor3, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.ultraCheckEditor2, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.ultraOptionSet1, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.ultraCheckEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

#End Region ' InitializeComponent

#Region "Private Members"

    Private WithEvents tabControl1 As System.Windows.Forms.TabControl
    Private WithEvents tpCheckBox As System.Windows.Forms.TabPage
    Private WithEvents propGridCheckBox As System.Windows.Forms.PropertyGrid
    Private WithEvents tpRadioButton As System.Windows.Forms.TabPage
    Private WithEvents propGridRadioButton As System.Windows.Forms.PropertyGrid
    Private WithEvents lblStyle As System.Windows.Forms.Label
    Private WithEvents ultraCheckEditor3 As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Private WithEvents cboGlyphStyle As System.Windows.Forms.ComboBox
    Private WithEvents ultraCheckEditor2 As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Private WithEvents ultraOptionSet1 As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Private WithEvents ultraCheckEditor1 As Infragistics.Win.UltraWinEditors.UltraCheckEditor

#End Region ' Private Members

End Class
