Namespace SamplesExplorer
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRowProperties
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents chkEnableAlphaBlending As System.Windows.Forms.CheckBox
    Friend WithEvents lblDescription As System.Windows.Forms.Label
    Friend WithEvents btnTitle As System.Windows.Forms.Button
    Friend WithEvents gridRowProperties As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lblRowSizing As System.Windows.Forms.Label
    Friend WithEvents cboRowSizing As System.Windows.Forms.ComboBox
    Friend WithEvents lblRowSpacingBefore As System.Windows.Forms.Label
    Friend WithEvents lblRowSpacingAfter As System.Windows.Forms.Label
    Friend WithEvents trbRowSpacingBefore As System.Windows.Forms.TrackBar
    Friend WithEvents trbRowSpacingAfter As System.Windows.Forms.TrackBar
    Friend WithEvents trbDefaultRowHeight As System.Windows.Forms.TrackBar
    Friend WithEvents lblDefaultRowHeight As System.Windows.Forms.Label
    Friend WithEvents chkAutoPreview As System.Windows.Forms.CheckBox
    Friend WithEvents chkAlternateRowColor As System.Windows.Forms.CheckBox
    Friend WithEvents chkRowSelectors As System.Windows.Forms.CheckBox
    Friend WithEvents cboRowConnectorStyle As System.Windows.Forms.ComboBox
    Friend WithEvents lblRowConnectorStyle As System.Windows.Forms.Label
    Friend WithEvents chkExpansionIndicators As System.Windows.Forms.CheckBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRowProperties))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.chkEnableAlphaBlending = New System.Windows.Forms.CheckBox
        Me.lblDescription = New System.Windows.Forms.Label
        Me.btnTitle = New System.Windows.Forms.Button
        Me.gridRowProperties = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.chkExpansionIndicators = New System.Windows.Forms.CheckBox
        Me.cboRowConnectorStyle = New System.Windows.Forms.ComboBox
        Me.lblRowConnectorStyle = New System.Windows.Forms.Label
        Me.chkRowSelectors = New System.Windows.Forms.CheckBox
        Me.chkAlternateRowColor = New System.Windows.Forms.CheckBox
        Me.chkAutoPreview = New System.Windows.Forms.CheckBox
        Me.trbDefaultRowHeight = New System.Windows.Forms.TrackBar
        Me.lblDefaultRowHeight = New System.Windows.Forms.Label
        Me.trbRowSpacingAfter = New System.Windows.Forms.TrackBar
        Me.trbRowSpacingBefore = New System.Windows.Forms.TrackBar
        Me.lblRowSpacingAfter = New System.Windows.Forms.Label
        Me.lblRowSpacingBefore = New System.Windows.Forms.Label
        Me.cboRowSizing = New System.Windows.Forms.ComboBox
        Me.lblRowSizing = New System.Windows.Forms.Label
        Me.Panel1.SuspendLayout()
        CType(Me.gridRowProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.trbDefaultRowHeight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trbRowSpacingAfter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trbRowSpacingBefore, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Controls.Add(Me.chkEnableAlphaBlending)
        Me.Panel1.Controls.Add(Me.lblDescription)
        Me.Panel1.Controls.Add(Me.btnTitle)
        Me.Panel1.Name = "Panel1"
        '
        'chkEnableAlphaBlending
        '
        resources.ApplyResources(Me.chkEnableAlphaBlending, "chkEnableAlphaBlending")
        Me.chkEnableAlphaBlending.Name = "chkEnableAlphaBlending"
        '
        'lblDescription
        '
        resources.ApplyResources(Me.lblDescription, "lblDescription")
        Me.lblDescription.Name = "lblDescription"
        '
        'btnTitle
        '
        resources.ApplyResources(Me.btnTitle, "btnTitle")
        Me.btnTitle.Name = "btnTitle"
        '
        'gridRowProperties
        '
        resources.ApplyResources(Me.gridRowProperties, "gridRowProperties")
        Me.gridRowProperties.Name = "gridRowProperties"
        '
        'Panel2
        '
        resources.ApplyResources(Me.Panel2, "Panel2")
        Me.Panel2.Controls.Add(Me.chkExpansionIndicators)
        Me.Panel2.Controls.Add(Me.cboRowConnectorStyle)
        Me.Panel2.Controls.Add(Me.lblRowConnectorStyle)
        Me.Panel2.Controls.Add(Me.chkRowSelectors)
        Me.Panel2.Controls.Add(Me.chkAlternateRowColor)
        Me.Panel2.Controls.Add(Me.chkAutoPreview)
        Me.Panel2.Controls.Add(Me.trbDefaultRowHeight)
        Me.Panel2.Controls.Add(Me.lblDefaultRowHeight)
        Me.Panel2.Controls.Add(Me.trbRowSpacingAfter)
        Me.Panel2.Controls.Add(Me.trbRowSpacingBefore)
        Me.Panel2.Controls.Add(Me.lblRowSpacingAfter)
        Me.Panel2.Controls.Add(Me.lblRowSpacingBefore)
        Me.Panel2.Controls.Add(Me.cboRowSizing)
        Me.Panel2.Controls.Add(Me.lblRowSizing)
        Me.Panel2.Name = "Panel2"
        '
        'chkExpansionIndicators
        '
        resources.ApplyResources(Me.chkExpansionIndicators, "chkExpansionIndicators")
        Me.chkExpansionIndicators.Name = "chkExpansionIndicators"
        '
        'cboRowConnectorStyle
        '
        resources.ApplyResources(Me.cboRowConnectorStyle, "cboRowConnectorStyle")
        Me.cboRowConnectorStyle.Name = "cboRowConnectorStyle"
        '
        'lblRowConnectorStyle
        '
        resources.ApplyResources(Me.lblRowConnectorStyle, "lblRowConnectorStyle")
        Me.lblRowConnectorStyle.Name = "lblRowConnectorStyle"
        '
        'chkRowSelectors
        '
        resources.ApplyResources(Me.chkRowSelectors, "chkRowSelectors")
        Me.chkRowSelectors.Name = "chkRowSelectors"
        '
        'chkAlternateRowColor
        '
        resources.ApplyResources(Me.chkAlternateRowColor, "chkAlternateRowColor")
        Me.chkAlternateRowColor.Name = "chkAlternateRowColor"
        '
        'chkAutoPreview
        '
        resources.ApplyResources(Me.chkAutoPreview, "chkAutoPreview")
        Me.chkAutoPreview.Name = "chkAutoPreview"
        '
        'trbDefaultRowHeight
        '
        resources.ApplyResources(Me.trbDefaultRowHeight, "trbDefaultRowHeight")
        Me.trbDefaultRowHeight.Name = "trbDefaultRowHeight"
        Me.trbDefaultRowHeight.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'lblDefaultRowHeight
        '
        resources.ApplyResources(Me.lblDefaultRowHeight, "lblDefaultRowHeight")
        Me.lblDefaultRowHeight.Name = "lblDefaultRowHeight"
        '
        'trbRowSpacingAfter
        '
        resources.ApplyResources(Me.trbRowSpacingAfter, "trbRowSpacingAfter")
        Me.trbRowSpacingAfter.Name = "trbRowSpacingAfter"
        Me.trbRowSpacingAfter.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'trbRowSpacingBefore
        '
        resources.ApplyResources(Me.trbRowSpacingBefore, "trbRowSpacingBefore")
        Me.trbRowSpacingBefore.Name = "trbRowSpacingBefore"
        Me.trbRowSpacingBefore.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'lblRowSpacingAfter
        '
        resources.ApplyResources(Me.lblRowSpacingAfter, "lblRowSpacingAfter")
        Me.lblRowSpacingAfter.Name = "lblRowSpacingAfter"
        '
        'lblRowSpacingBefore
        '
        resources.ApplyResources(Me.lblRowSpacingBefore, "lblRowSpacingBefore")
        Me.lblRowSpacingBefore.Name = "lblRowSpacingBefore"
        '
        'cboRowSizing
        '
        resources.ApplyResources(Me.cboRowSizing, "cboRowSizing")
        Me.cboRowSizing.Name = "cboRowSizing"
        '
        'lblRowSizing
        '
        resources.ApplyResources(Me.lblRowSizing, "lblRowSizing")
        Me.lblRowSizing.Name = "lblRowSizing"
        '
        'frmRowProperties
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.gridRowProperties)
        Me.Name = "frmRowProperties"
        Me.Panel1.ResumeLayout(False)
        CType(Me.gridRowProperties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.trbDefaultRowHeight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trbRowSpacingAfter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trbRowSpacingBefore, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
