Namespace SamplesExplorer
Partial Class frmAppearances
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents tvwAppearances As System.Windows.Forms.TreeView
    Friend WithEvents ContextMenu1 As System.Windows.Forms.ContextMenu
    Friend WithEvents mnuRowAppearances As System.Windows.Forms.MenuItem
    Friend WithEvents mnuRowSelectorAppearance As System.Windows.Forms.MenuItem
    Friend WithEvents mnuRowPreviewAppearance As System.Windows.Forms.MenuItem
    Friend WithEvents mnuRowAppearance As System.Windows.Forms.MenuItem
    Friend WithEvents mnuColCellAppearance As System.Windows.Forms.MenuItem
    Friend WithEvents mnuHeaderAppearance As System.Windows.Forms.MenuItem
    Friend WithEvents mnuCellAppearance As System.Windows.Forms.MenuItem
    Friend WithEvents mnuColumnAppearances As System.Windows.Forms.MenuItem
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblDescription As System.Windows.Forms.Label
    Friend WithEvents btnTitle As System.Windows.Forms.Button
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents gridAppearances As Infragistics.Win.UltraWinGrid.UltraGrid
    Private components As System.ComponentModel.IContainer
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAppearances))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.lblDescription = New System.Windows.Forms.Label
        Me.btnTitle = New System.Windows.Forms.Button
        Me.tvwAppearances = New System.Windows.Forms.TreeView
        Me.Splitter1 = New System.Windows.Forms.Splitter
        Me.gridAppearances = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.ContextMenu1 = New System.Windows.Forms.ContextMenu
        Me.mnuCellAppearance = New System.Windows.Forms.MenuItem
        Me.mnuRowAppearances = New System.Windows.Forms.MenuItem
        Me.mnuRowAppearance = New System.Windows.Forms.MenuItem
        Me.mnuRowSelectorAppearance = New System.Windows.Forms.MenuItem
        Me.mnuRowPreviewAppearance = New System.Windows.Forms.MenuItem
        Me.mnuColumnAppearances = New System.Windows.Forms.MenuItem
        Me.mnuHeaderAppearance = New System.Windows.Forms.MenuItem
        Me.mnuColCellAppearance = New System.Windows.Forms.MenuItem
        Me.Panel1.SuspendLayout()
        CType(Me.gridAppearances, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.CheckBox1)
        Me.Panel1.Controls.Add(Me.lblDescription)
        Me.Panel1.Controls.Add(Me.btnTitle)
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Name = "Panel1"
        '
        'CheckBox1
        '
        resources.ApplyResources(Me.CheckBox1, "CheckBox1")
        Me.CheckBox1.Name = "CheckBox1"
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
        'tvwAppearances
        '
        resources.ApplyResources(Me.tvwAppearances, "tvwAppearances")
        Me.tvwAppearances.Name = "tvwAppearances"
        '
        'Splitter1
        '
        resources.ApplyResources(Me.Splitter1, "Splitter1")
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.TabStop = False
        '
        'gridAppearances
        '
        resources.ApplyResources(Me.gridAppearances, "gridAppearances")
        Me.gridAppearances.Name = "gridAppearances"
        Me.gridAppearances.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ContextMenu1
        '
        Me.ContextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuCellAppearance, Me.mnuRowAppearances, Me.mnuColumnAppearances})
        '
        'mnuCellAppearance
        '
        Me.mnuCellAppearance.Index = 0
        resources.ApplyResources(Me.mnuCellAppearance, "mnuCellAppearance")
        '
        'mnuRowAppearances
        '
        Me.mnuRowAppearances.Index = 1
        Me.mnuRowAppearances.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuRowAppearance, Me.mnuRowSelectorAppearance, Me.mnuRowPreviewAppearance})
        resources.ApplyResources(Me.mnuRowAppearances, "mnuRowAppearances")
        '
        'mnuRowAppearance
        '
        Me.mnuRowAppearance.Index = 0
        resources.ApplyResources(Me.mnuRowAppearance, "mnuRowAppearance")
        '
        'mnuRowSelectorAppearance
        '
        Me.mnuRowSelectorAppearance.Index = 1
        resources.ApplyResources(Me.mnuRowSelectorAppearance, "mnuRowSelectorAppearance")
        '
        'mnuRowPreviewAppearance
        '
        Me.mnuRowPreviewAppearance.Index = 2
        resources.ApplyResources(Me.mnuRowPreviewAppearance, "mnuRowPreviewAppearance")
        '
        'mnuColumnAppearances
        '
        Me.mnuColumnAppearances.Index = 2
        Me.mnuColumnAppearances.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuHeaderAppearance, Me.mnuColCellAppearance})
        resources.ApplyResources(Me.mnuColumnAppearances, "mnuColumnAppearances")
        '
        'mnuHeaderAppearance
        '
        Me.mnuHeaderAppearance.Index = 0
        resources.ApplyResources(Me.mnuHeaderAppearance, "mnuHeaderAppearance")
        '
        'mnuColCellAppearance
        '
        Me.mnuColCellAppearance.Index = 1
        resources.ApplyResources(Me.mnuColCellAppearance, "mnuColCellAppearance")
        '
        'frmAppearances
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.gridAppearances)
        Me.Controls.Add(Me.Splitter1)
        Me.Controls.Add(Me.tvwAppearances)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "frmAppearances"
        Me.Panel1.ResumeLayout(False)
        CType(Me.gridAppearances, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
End Class
End Namespace
