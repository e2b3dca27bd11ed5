#Region "Designer Code"

Partial Class TabbedMdiGeneralPropertiesControl
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents lblBorderStyle As System.Windows.Forms.Label
    Friend WithEvents udMaxTabGroups As System.Windows.Forms.NumericUpDown
    Friend WithEvents cboBorderStyle As System.Windows.Forms.ComboBox
    Friend WithEvents chkAllowHorizontalGroups As System.Windows.Forms.CheckBox
    Friend WithEvents chkAllowVerticalGroups As System.Windows.Forms.CheckBox
    Friend WithEvents cboOrientation As System.Windows.Forms.ComboBox
    Friend WithEvents cboAlphaBlend As System.Windows.Forms.ComboBox
    Friend WithEvents chkShowTooltips As System.Windows.Forms.CheckBox
    Friend WithEvents chkSupportThemes As System.Windows.Forms.CheckBox
    Friend WithEvents chkUseMnemonics As System.Windows.Forms.CheckBox
    Friend WithEvents udSplitterWidth As System.Windows.Forms.NumericUpDown
    Friend WithEvents cboSplitterBorderStyle As System.Windows.Forms.ComboBox
    Friend WithEvents lblMaxTabGroups As System.Windows.Forms.Label
    Friend WithEvents lblOrientation As System.Windows.Forms.Label
    Friend WithEvents lblAlphaBlendMode As System.Windows.Forms.Label
    Friend WithEvents lblSplitterWidth As System.Windows.Forms.Label
    Friend WithEvents lblSplitterBorder As System.Windows.Forms.Label
    Friend WithEvents lblViewStyle As System.Windows.Forms.Label
    Friend WithEvents cboViewStyle As System.Windows.Forms.ComboBox
    Friend WithEvents chkAllowNestedTabGroups As System.Windows.Forms.CheckBox
    Friend WithEvents chkAllowMaximize As System.Windows.Forms.CheckBox
    Friend WithEvents chkMaximizeActiveGroup As System.Windows.Forms.CheckBox
    Friend WithEvents lblMaximizedDisplayStyle As System.Windows.Forms.Label
    Friend WithEvents cboMaximizedDisplayStyle As System.Windows.Forms.ComboBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TabbedMdiGeneralPropertiesControl))
        Me.lblBorderStyle = New System.Windows.Forms.Label
        Me.udMaxTabGroups = New System.Windows.Forms.NumericUpDown
        Me.cboBorderStyle = New System.Windows.Forms.ComboBox
        Me.chkAllowHorizontalGroups = New System.Windows.Forms.CheckBox
        Me.chkAllowVerticalGroups = New System.Windows.Forms.CheckBox
        Me.cboOrientation = New System.Windows.Forms.ComboBox
        Me.cboAlphaBlend = New System.Windows.Forms.ComboBox
        Me.chkShowTooltips = New System.Windows.Forms.CheckBox
        Me.chkSupportThemes = New System.Windows.Forms.CheckBox
        Me.chkUseMnemonics = New System.Windows.Forms.CheckBox
        Me.udSplitterWidth = New System.Windows.Forms.NumericUpDown
        Me.cboSplitterBorderStyle = New System.Windows.Forms.ComboBox
        Me.lblMaxTabGroups = New System.Windows.Forms.Label
        Me.lblOrientation = New System.Windows.Forms.Label
        Me.lblAlphaBlendMode = New System.Windows.Forms.Label
        Me.lblSplitterWidth = New System.Windows.Forms.Label
        Me.lblSplitterBorder = New System.Windows.Forms.Label
        Me.lblViewStyle = New System.Windows.Forms.Label
        Me.cboViewStyle = New System.Windows.Forms.ComboBox
        Me.chkAllowNestedTabGroups = New System.Windows.Forms.CheckBox
        Me.chkAllowMaximize = New System.Windows.Forms.CheckBox
        Me.chkMaximizeActiveGroup = New System.Windows.Forms.CheckBox
        Me.lblMaximizedDisplayStyle = New System.Windows.Forms.Label
        Me.cboMaximizedDisplayStyle = New System.Windows.Forms.ComboBox
        CType(Me.udMaxTabGroups, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udSplitterWidth, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblBorderStyle
        '
        resources.ApplyResources(Me.lblBorderStyle, "lblBorderStyle")
        Me.lblBorderStyle.Name = "lblBorderStyle"
        '
        'udMaxTabGroups
        '
        resources.ApplyResources(Me.udMaxTabGroups, "udMaxTabGroups")
        Me.udMaxTabGroups.Name = "udMaxTabGroups"
        '
        'cboBorderStyle
        '
        resources.ApplyResources(Me.cboBorderStyle, "cboBorderStyle")
        Me.cboBorderStyle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBorderStyle.Name = "cboBorderStyle"
        '
        'chkAllowHorizontalGroups
        '
        resources.ApplyResources(Me.chkAllowHorizontalGroups, "chkAllowHorizontalGroups")
        Me.chkAllowHorizontalGroups.Name = "chkAllowHorizontalGroups"
        '
        'chkAllowVerticalGroups
        '
        resources.ApplyResources(Me.chkAllowVerticalGroups, "chkAllowVerticalGroups")
        Me.chkAllowVerticalGroups.Name = "chkAllowVerticalGroups"
        '
        'cboOrientation
        '
        resources.ApplyResources(Me.cboOrientation, "cboOrientation")
        Me.cboOrientation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboOrientation.Name = "cboOrientation"
        '
        'cboAlphaBlend
        '
        resources.ApplyResources(Me.cboAlphaBlend, "cboAlphaBlend")
        Me.cboAlphaBlend.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAlphaBlend.Name = "cboAlphaBlend"
        '
        'chkShowTooltips
        '
        resources.ApplyResources(Me.chkShowTooltips, "chkShowTooltips")
        Me.chkShowTooltips.Name = "chkShowTooltips"
        '
        'chkSupportThemes
        '
        resources.ApplyResources(Me.chkSupportThemes, "chkSupportThemes")
        Me.chkSupportThemes.Name = "chkSupportThemes"
        '
        'chkUseMnemonics
        '
        resources.ApplyResources(Me.chkUseMnemonics, "chkUseMnemonics")
        Me.chkUseMnemonics.Name = "chkUseMnemonics"
        '
        'udSplitterWidth
        '
        resources.ApplyResources(Me.udSplitterWidth, "udSplitterWidth")
        Me.udSplitterWidth.Name = "udSplitterWidth"
        '
        'cboSplitterBorderStyle
        '
        resources.ApplyResources(Me.cboSplitterBorderStyle, "cboSplitterBorderStyle")
        Me.cboSplitterBorderStyle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSplitterBorderStyle.Name = "cboSplitterBorderStyle"
        '
        'lblMaxTabGroups
        '
        resources.ApplyResources(Me.lblMaxTabGroups, "lblMaxTabGroups")
        Me.lblMaxTabGroups.Name = "lblMaxTabGroups"
        '
        'lblOrientation
        '
        resources.ApplyResources(Me.lblOrientation, "lblOrientation")
        Me.lblOrientation.Name = "lblOrientation"
        '
        'lblAlphaBlendMode
        '
        resources.ApplyResources(Me.lblAlphaBlendMode, "lblAlphaBlendMode")
        Me.lblAlphaBlendMode.Name = "lblAlphaBlendMode"
        '
        'lblSplitterWidth
        '
        resources.ApplyResources(Me.lblSplitterWidth, "lblSplitterWidth")
        Me.lblSplitterWidth.Name = "lblSplitterWidth"
        '
        'lblSplitterBorder
        '
        resources.ApplyResources(Me.lblSplitterBorder, "lblSplitterBorder")
        Me.lblSplitterBorder.Name = "lblSplitterBorder"
        '
        'lblViewStyle
        '
        resources.ApplyResources(Me.lblViewStyle, "lblViewStyle")
        Me.lblViewStyle.Name = "lblViewStyle"
        '
        'cboViewStyle
        '
        resources.ApplyResources(Me.cboViewStyle, "cboViewStyle")
        Me.cboViewStyle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboViewStyle.Name = "cboViewStyle"
        '
        'chkAllowNestedTabGroups
        '
        resources.ApplyResources(Me.chkAllowNestedTabGroups, "chkAllowNestedTabGroups")
        Me.chkAllowNestedTabGroups.Checked = True
        Me.chkAllowNestedTabGroups.CheckState = System.Windows.Forms.CheckState.Indeterminate
        Me.chkAllowNestedTabGroups.Name = "chkAllowNestedTabGroups"
        Me.chkAllowNestedTabGroups.ThreeState = True
        '
        'chkAllowMaximize
        '
        resources.ApplyResources(Me.chkAllowMaximize, "chkAllowMaximize")
        Me.chkAllowMaximize.Checked = True
        Me.chkAllowMaximize.CheckState = System.Windows.Forms.CheckState.Indeterminate
        Me.chkAllowMaximize.Name = "chkAllowMaximize"
        Me.chkAllowMaximize.ThreeState = True
        '
        'chkMaximizeActiveGroup
        '
        resources.ApplyResources(Me.chkMaximizeActiveGroup, "chkMaximizeActiveGroup")
        Me.chkMaximizeActiveGroup.Name = "chkMaximizeActiveGroup"
        '
        'lblMaximizedDisplayStyle
        '
        resources.ApplyResources(Me.lblMaximizedDisplayStyle, "lblMaximizedDisplayStyle")
        Me.lblMaximizedDisplayStyle.Name = "lblMaximizedDisplayStyle"
        '
        'cboMaximizedDisplayStyle
        '
        resources.ApplyResources(Me.cboMaximizedDisplayStyle, "cboMaximizedDisplayStyle")
        Me.cboMaximizedDisplayStyle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMaximizedDisplayStyle.Name = "cboMaximizedDisplayStyle"
        '
        'TabbedMdiGeneralPropertiesControl
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.lblMaximizedDisplayStyle)
        Me.Controls.Add(Me.cboMaximizedDisplayStyle)
        Me.Controls.Add(Me.chkAllowNestedTabGroups)
        Me.Controls.Add(Me.chkAllowMaximize)
        Me.Controls.Add(Me.chkMaximizeActiveGroup)
        Me.Controls.Add(Me.lblViewStyle)
        Me.Controls.Add(Me.cboViewStyle)
        Me.Controls.Add(Me.lblBorderStyle)
        Me.Controls.Add(Me.udMaxTabGroups)
        Me.Controls.Add(Me.cboBorderStyle)
        Me.Controls.Add(Me.chkAllowHorizontalGroups)
        Me.Controls.Add(Me.chkAllowVerticalGroups)
        Me.Controls.Add(Me.cboOrientation)
        Me.Controls.Add(Me.cboAlphaBlend)
        Me.Controls.Add(Me.chkShowTooltips)
        Me.Controls.Add(Me.chkSupportThemes)
        Me.Controls.Add(Me.chkUseMnemonics)
        Me.Controls.Add(Me.udSplitterWidth)
        Me.Controls.Add(Me.cboSplitterBorderStyle)
        Me.Controls.Add(Me.lblMaxTabGroups)
        Me.Controls.Add(Me.lblOrientation)
        Me.Controls.Add(Me.lblAlphaBlendMode)
        Me.Controls.Add(Me.lblSplitterWidth)
        Me.Controls.Add(Me.lblSplitterBorder)
        Me.Name = "TabbedMdiGeneralPropertiesControl"
        CType(Me.udMaxTabGroups, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udSplitterWidth, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class

#End Region
