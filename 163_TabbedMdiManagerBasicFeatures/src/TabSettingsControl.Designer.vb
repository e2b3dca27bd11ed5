Partial Class TabSettingsControl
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

#Region "InitializeComponent"


    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TabSettingsControl))
        Me.propGridAppearances = New System.Windows.Forms.PropertyGrid()
        Me.pnlControls = New System.Windows.Forms.Panel()
        Me.cboCloseButtonVisibility = New System.Windows.Forms.ComboBox()
        Me.lblCloseButtonVisibility = New System.Windows.Forms.Label()
        Me.cboCloseButtonAlignment = New System.Windows.Forms.ComboBox()
        Me.lblCloseButtonAlignment = New System.Windows.Forms.Label()
        Me.lblAllowDrag = New System.Windows.Forms.Label()
        Me.lblTabWidth = New System.Windows.Forms.Label()
        Me.cboAllowDrag = New System.Windows.Forms.ComboBox()
        Me.cboTabCloseAction = New System.Windows.Forms.ComboBox()
        Me.chkAllowClose = New System.Windows.Forms.CheckBox()
        Me.lblTabCloseAction = New System.Windows.Forms.Label()
        Me.cboDisplayFormIcon = New System.Windows.Forms.ComboBox()
        Me.upTabWidth = New System.Windows.Forms.NumericUpDown()
        Me.lblDisplayFormIcon = New System.Windows.Forms.Label()
        Me.chkHotTrack = New System.Windows.Forms.CheckBox()
        Me.cboAppearances = New System.Windows.Forms.ComboBox()
        Me.pnlControls.SuspendLayout()
        CType(Me.upTabWidth, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout
        '
        'propGridAppearances
        '
        resources.ApplyResources(Me.propGridAppearances, "propGridAppearances")
        Me.propGridAppearances.LineColor = System.Drawing.SystemColors.ScrollBar
        Me.propGridAppearances.Name = "propGridAppearances"
        '
        'pnlControls
        '
        resources.ApplyResources(Me.pnlControls, "pnlControls")
        Me.pnlControls.Controls.Add(Me.cboCloseButtonVisibility)
        Me.pnlControls.Controls.Add(Me.lblCloseButtonVisibility)
        Me.pnlControls.Controls.Add(Me.cboCloseButtonAlignment)
        Me.pnlControls.Controls.Add(Me.lblCloseButtonAlignment)
        Me.pnlControls.Controls.Add(Me.lblAllowDrag)
        Me.pnlControls.Controls.Add(Me.lblTabWidth)
        Me.pnlControls.Controls.Add(Me.cboAllowDrag)
        Me.pnlControls.Controls.Add(Me.cboTabCloseAction)
        Me.pnlControls.Controls.Add(Me.chkAllowClose)
        Me.pnlControls.Controls.Add(Me.lblTabCloseAction)
        Me.pnlControls.Controls.Add(Me.cboDisplayFormIcon)
        Me.pnlControls.Controls.Add(Me.upTabWidth)
        Me.pnlControls.Controls.Add(Me.lblDisplayFormIcon)
        Me.pnlControls.Controls.Add(Me.chkHotTrack)
        Me.pnlControls.Name = "pnlControls"
        '
        'cboCloseButtonVisibility
        '
        resources.ApplyResources(Me.cboCloseButtonVisibility, "cboCloseButtonVisibility")
        Me.cboCloseButtonVisibility.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCloseButtonVisibility.Name = "cboCloseButtonVisibility"
        '
        'lblCloseButtonVisibility
        '
        resources.ApplyResources(Me.lblCloseButtonVisibility, "lblCloseButtonVisibility")
        Me.lblCloseButtonVisibility.Name = "lblCloseButtonVisibility"
        '
        'cboCloseButtonAlignment
        '
        resources.ApplyResources(Me.cboCloseButtonAlignment, "cboCloseButtonAlignment")
        Me.cboCloseButtonAlignment.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCloseButtonAlignment.Name = "cboCloseButtonAlignment"
        '
        'lblCloseButtonAlignment
        '
        resources.ApplyResources(Me.lblCloseButtonAlignment, "lblCloseButtonAlignment")
        Me.lblCloseButtonAlignment.Name = "lblCloseButtonAlignment"
        '
        'lblAllowDrag
        '
        resources.ApplyResources(Me.lblAllowDrag, "lblAllowDrag")
        Me.lblAllowDrag.Name = "lblAllowDrag"
        '
        'lblTabWidth
        '
        resources.ApplyResources(Me.lblTabWidth, "lblTabWidth")
        Me.lblTabWidth.Name = "lblTabWidth"
        '
        'cboAllowDrag
        '
        resources.ApplyResources(Me.cboAllowDrag, "cboAllowDrag")
        Me.cboAllowDrag.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAllowDrag.Name = "cboAllowDrag"
        '
        'cboTabCloseAction
        '
        resources.ApplyResources(Me.cboTabCloseAction, "cboTabCloseAction")
        Me.cboTabCloseAction.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTabCloseAction.Name = "cboTabCloseAction"
        '
        'chkAllowClose
        '
        resources.ApplyResources(Me.chkAllowClose, "chkAllowClose")
        Me.chkAllowClose.Name = "chkAllowClose"
        Me.chkAllowClose.ThreeState = true
        '
        'lblTabCloseAction
        '
        resources.ApplyResources(Me.lblTabCloseAction, "lblTabCloseAction")
        Me.lblTabCloseAction.Name = "lblTabCloseAction"
        '
        'cboDisplayFormIcon
        '
        resources.ApplyResources(Me.cboDisplayFormIcon, "cboDisplayFormIcon")
        Me.cboDisplayFormIcon.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDisplayFormIcon.Name = "cboDisplayFormIcon"
        '
        'upTabWidth
        '
        resources.ApplyResources(Me.upTabWidth, "upTabWidth")
        Me.upTabWidth.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.upTabWidth.Minimum = New Decimal(New Integer() {1, 0, 0, -2147483648})
        Me.upTabWidth.Name = "upTabWidth"
        Me.upTabWidth.Value = New Decimal(New Integer() {1, 0, 0, -2147483648})
        '
        'lblDisplayFormIcon
        '
        resources.ApplyResources(Me.lblDisplayFormIcon, "lblDisplayFormIcon")
        Me.lblDisplayFormIcon.Name = "lblDisplayFormIcon"
        '
        'chkHotTrack
        '
        resources.ApplyResources(Me.chkHotTrack, "chkHotTrack")
        Me.chkHotTrack.Name = "chkHotTrack"
        Me.chkHotTrack.ThreeState = true
        '
        'cboAppearances
        '
        resources.ApplyResources(Me.cboAppearances, "cboAppearances")
        Me.cboAppearances.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAppearances.Name = "cboAppearances"
        '
        'TabSettingsControl
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.propGridAppearances)
        Me.Controls.Add(Me.cboAppearances)
        Me.Controls.Add(Me.pnlControls)
        Me.Name = "TabSettingsControl"
        Me.pnlControls.ResumeLayout(false)
        CType(Me.upTabWidth, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(false)

End Sub

    Friend WithEvents propGridAppearances As System.Windows.Forms.PropertyGrid
    Friend WithEvents pnlControls As System.Windows.Forms.Panel
    Friend WithEvents lblAllowDrag As System.Windows.Forms.Label
    Friend WithEvents lblTabWidth As System.Windows.Forms.Label
    Friend WithEvents cboAllowDrag As System.Windows.Forms.ComboBox
    Friend WithEvents cboTabCloseAction As System.Windows.Forms.ComboBox
    Friend WithEvents chkAllowClose As System.Windows.Forms.CheckBox
    Friend WithEvents lblTabCloseAction As System.Windows.Forms.Label
    Friend WithEvents cboDisplayFormIcon As System.Windows.Forms.ComboBox
    Friend WithEvents upTabWidth As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblDisplayFormIcon As System.Windows.Forms.Label
    Friend WithEvents chkHotTrack As System.Windows.Forms.CheckBox
    Private WithEvents cboCloseButtonVisibility As System.Windows.Forms.ComboBox
    Private WithEvents lblCloseButtonVisibility As System.Windows.Forms.Label
    Private WithEvents cboCloseButtonAlignment As System.Windows.Forms.ComboBox
    Private WithEvents lblCloseButtonAlignment As System.Windows.Forms.Label
    Friend WithEvents cboAppearances As System.Windows.Forms.ComboBox


#End Region

End Class
