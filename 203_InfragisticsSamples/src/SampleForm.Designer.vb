<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SampleForm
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SampleForm))
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.sampleInfo = New Infragistics.Extension.SampleInfoControl
        Me.SplitterTop = New Infragistics.Win.Misc.UltraSplitter
        Me.PanelTop = New Infragistics.Win.Misc.UltraPanel
        Me.lblSeriesTypes = New Infragistics.Win.Misc.UltraLabel
        Me.cmbSeriesTypes = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.lblBrush = New Infragistics.Win.Misc.UltraLabel
        Me.lblTrendLine = New Infragistics.Win.Misc.UltraLabel
        Me.PanelCenter = New Infragistics.Win.Misc.UltraPanel
        Me.SplitterRight = New Infragistics.Win.Misc.UltraSplitter
        Me.cmbTrendLine = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.btnResetZoom = New Infragistics.Win.Misc.UltraButton
        Me.utbThickness = New Infragistics.Win.UltraWinEditors.UltraTrackBar
        Me.utbPeriod = New Infragistics.Win.UltraWinEditors.UltraTrackBar
        Me.lblThickness = New Infragistics.Win.Misc.UltraLabel
        Me.lblPeriod = New Infragistics.Win.Misc.UltraLabel
        Me.MainPanel = New Infragistics.Win.Misc.UltraPanel
        Me.PanelRight = New Infragistics.Win.Misc.UltraPanel
        Me.UltraColorPicker1 = New Infragistics.Win.UltraWinEditors.UltraColorPicker
        Me._CardView_UltraFormManager_Dock_Area_Top = New Infragistics.Win.UltraWinForm.UltraFormDockArea
        Me.ultraFormManager1 = New Infragistics.Win.UltraWinForm.UltraFormManager(Me.components)
        Me._CardView_UltraFormManager_Dock_Area_Bottom = New Infragistics.Win.UltraWinForm.UltraFormDockArea
        Me._CardView_UltraFormManager_Dock_Area_Left = New Infragistics.Win.UltraWinForm.UltraFormDockArea
        Me._CardView_UltraFormManager_Dock_Area_Right = New Infragistics.Win.UltraWinForm.UltraFormDockArea
        Me.PanelTop.ClientArea.SuspendLayout()
        Me.PanelTop.SuspendLayout()
        CType(Me.cmbSeriesTypes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelCenter.SuspendLayout()
        CType(Me.cmbTrendLine, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.utbThickness, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.utbPeriod, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainPanel.ClientArea.SuspendLayout()
        Me.MainPanel.SuspendLayout()
        Me.PanelRight.ClientArea.SuspendLayout()
        Me.PanelRight.SuspendLayout()
        CType(Me.UltraColorPicker1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraFormManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'sampleInfo
        '
        resources.ApplyResources(Me.sampleInfo, "sampleInfo")
        Me.sampleInfo.BackColor = System.Drawing.Color.Transparent
        Me.sampleInfo.Name = "sampleInfo"
        Me.sampleInfo.SampleCodeCSharp = resources.GetString("sampleInfo.SampleCodeCSharp")
        Me.sampleInfo.SampleCodeVBasic = Nothing
        Me.sampleInfo.SampleDescription = Nothing
        Me.sampleInfo.SampleTitle = "<span style='font-size:12pt;'>Code Viewer</span>"
        '
        'SplitterTop
        '
        Me.SplitterTop.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.SplitterTop, "SplitterTop")
        Me.SplitterTop.Name = "SplitterTop"
        Me.SplitterTop.RestoreExtent = 100
        '
        'PanelTop
        '
        Me.PanelTop.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.PanelTop.ClientArea.Controls.Add(Me.sampleInfo)
        resources.ApplyResources(Me.PanelTop, "PanelTop")
        Me.PanelTop.Name = "PanelTop"
        Me.PanelTop.Tag = "Top"
        '
        'Appearance1
        '
        resources.ApplyResources(Appearance1, "Appearance1")
        Me.lblSeriesTypes.Appearance = Appearance1
        resources.ApplyResources(Me.lblSeriesTypes, "lblSeriesTypes")
        Me.lblSeriesTypes.Name = "lblSeriesTypes"
        '
        'cmbSeriesTypes
        '
        Me.cmbSeriesTypes.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        resources.ApplyResources(Me.cmbSeriesTypes, "cmbSeriesTypes")
        Me.cmbSeriesTypes.Name = "cmbSeriesTypes"
        '
        'Appearance2
        '
        resources.ApplyResources(Appearance2, "Appearance2")
        Me.lblBrush.Appearance = Appearance2
        resources.ApplyResources(Me.lblBrush, "lblBrush")
        Me.lblBrush.Name = "lblBrush"
        '
        'Appearance3
        '
        resources.ApplyResources(Appearance3, "Appearance3")
        Me.lblTrendLine.Appearance = Appearance3
        resources.ApplyResources(Me.lblTrendLine, "lblTrendLine")
        Me.lblTrendLine.Name = "lblTrendLine"
        '
        'PanelCenter
        '
        Me.PanelCenter.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        resources.ApplyResources(Me.PanelCenter, "PanelCenter")
        Me.PanelCenter.Name = "PanelCenter"
        '
        'SplitterRight
        '
        Me.SplitterRight.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.SplitterRight, "SplitterRight")
        Me.SplitterRight.Name = "SplitterRight"
        Me.SplitterRight.RestoreExtent = 250
        '
        'cmbTrendLine
        '
        Me.cmbTrendLine.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        resources.ApplyResources(Me.cmbTrendLine, "cmbTrendLine")
        Me.cmbTrendLine.Name = "cmbTrendLine"
        '
        'btnResetZoom
        '
        resources.ApplyResources(Me.btnResetZoom, "btnResetZoom")
        Me.btnResetZoom.Name = "btnResetZoom"
        Me.btnResetZoom.ShowFocusRect = False
        '
        'utbThickness
        '
        resources.ApplyResources(Me.utbThickness, "utbThickness")
        Me.utbThickness.Name = "utbThickness"
        '
        'utbPeriod
        '
        resources.ApplyResources(Me.utbPeriod, "utbPeriod")
        Me.utbPeriod.Name = "utbPeriod"
        '
        'Appearance4
        '
        resources.ApplyResources(Appearance4, "Appearance4")
        Me.lblThickness.Appearance = Appearance4
        resources.ApplyResources(Me.lblThickness, "lblThickness")
        Me.lblThickness.Name = "lblThickness"
        '
        'Appearance5
        '
        resources.ApplyResources(Appearance5, "Appearance5")
        Me.lblPeriod.Appearance = Appearance5
        resources.ApplyResources(Me.lblPeriod, "lblPeriod")
        Me.lblPeriod.Name = "lblPeriod"
        '
        'MainPanel
        '
        Me.MainPanel.ClientArea.Controls.Add(Me.PanelCenter)
        Me.MainPanel.ClientArea.Controls.Add(Me.SplitterRight)
        Me.MainPanel.ClientArea.Controls.Add(Me.PanelRight)
        Me.MainPanel.ClientArea.Controls.Add(Me.SplitterTop)
        Me.MainPanel.ClientArea.Controls.Add(Me.PanelTop)
        resources.ApplyResources(Me.MainPanel, "MainPanel")
        Me.MainPanel.Name = "MainPanel"
        '
        'PanelRight
        '
        Me.PanelRight.AutoScroll = True
        Me.PanelRight.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.PanelRight.ClientArea.Controls.Add(Me.UltraColorPicker1)
        Me.PanelRight.ClientArea.Controls.Add(Me.lblSeriesTypes)
        Me.PanelRight.ClientArea.Controls.Add(Me.cmbSeriesTypes)
        Me.PanelRight.ClientArea.Controls.Add(Me.lblBrush)
        Me.PanelRight.ClientArea.Controls.Add(Me.lblTrendLine)
        Me.PanelRight.ClientArea.Controls.Add(Me.cmbTrendLine)
        Me.PanelRight.ClientArea.Controls.Add(Me.btnResetZoom)
        Me.PanelRight.ClientArea.Controls.Add(Me.utbThickness)
        Me.PanelRight.ClientArea.Controls.Add(Me.utbPeriod)
        Me.PanelRight.ClientArea.Controls.Add(Me.lblThickness)
        Me.PanelRight.ClientArea.Controls.Add(Me.lblPeriod)
        resources.ApplyResources(Me.PanelRight, "PanelRight")
        Me.PanelRight.Name = "PanelRight"
        '
        'UltraColorPicker1
        '
        resources.ApplyResources(Me.UltraColorPicker1, "UltraColorPicker1")
        Me.UltraColorPicker1.Name = "UltraColorPicker1"
        '
        '_CardView_UltraFormManager_Dock_Area_Top
        '
        Me._CardView_UltraFormManager_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._CardView_UltraFormManager_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._CardView_UltraFormManager_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Top
        Me._CardView_UltraFormManager_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._CardView_UltraFormManager_Dock_Area_Top.FormManager = Me.ultraFormManager1
        resources.ApplyResources(Me._CardView_UltraFormManager_Dock_Area_Top, "_CardView_UltraFormManager_Dock_Area_Top")
        Me._CardView_UltraFormManager_Dock_Area_Top.Name = "_CardView_UltraFormManager_Dock_Area_Top"
        '
        'ultraFormManager1
        '
        Me.ultraFormManager1.Form = Me
        Me.ultraFormManager1.FormStyleSettings.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.Office2007
        Me.ultraFormManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        '_CardView_UltraFormManager_Dock_Area_Bottom
        '
        Me._CardView_UltraFormManager_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._CardView_UltraFormManager_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._CardView_UltraFormManager_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Bottom
        Me._CardView_UltraFormManager_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._CardView_UltraFormManager_Dock_Area_Bottom.FormManager = Me.ultraFormManager1
        Me._CardView_UltraFormManager_Dock_Area_Bottom.InitialResizeAreaExtent = 8
        resources.ApplyResources(Me._CardView_UltraFormManager_Dock_Area_Bottom, "_CardView_UltraFormManager_Dock_Area_Bottom")
        Me._CardView_UltraFormManager_Dock_Area_Bottom.Name = "_CardView_UltraFormManager_Dock_Area_Bottom"
        '
        '_CardView_UltraFormManager_Dock_Area_Left
        '
        Me._CardView_UltraFormManager_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._CardView_UltraFormManager_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._CardView_UltraFormManager_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Left
        Me._CardView_UltraFormManager_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._CardView_UltraFormManager_Dock_Area_Left.FormManager = Me.ultraFormManager1
        Me._CardView_UltraFormManager_Dock_Area_Left.InitialResizeAreaExtent = 8
        resources.ApplyResources(Me._CardView_UltraFormManager_Dock_Area_Left, "_CardView_UltraFormManager_Dock_Area_Left")
        Me._CardView_UltraFormManager_Dock_Area_Left.Name = "_CardView_UltraFormManager_Dock_Area_Left"
        '
        '_CardView_UltraFormManager_Dock_Area_Right
        '
        Me._CardView_UltraFormManager_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._CardView_UltraFormManager_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._CardView_UltraFormManager_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Right
        Me._CardView_UltraFormManager_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._CardView_UltraFormManager_Dock_Area_Right.FormManager = Me.ultraFormManager1
        Me._CardView_UltraFormManager_Dock_Area_Right.InitialResizeAreaExtent = 8
        resources.ApplyResources(Me._CardView_UltraFormManager_Dock_Area_Right, "_CardView_UltraFormManager_Dock_Area_Right")
        Me._CardView_UltraFormManager_Dock_Area_Right.Name = "_CardView_UltraFormManager_Dock_Area_Right"
        '
        'SampleForm
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.MainPanel)
        Me.Controls.Add(Me._CardView_UltraFormManager_Dock_Area_Left)
        Me.Controls.Add(Me._CardView_UltraFormManager_Dock_Area_Right)
        Me.Controls.Add(Me._CardView_UltraFormManager_Dock_Area_Top)
        Me.Controls.Add(Me._CardView_UltraFormManager_Dock_Area_Bottom)
        Me.Name = "SampleForm"
        Me.PanelTop.ClientArea.ResumeLayout(False)
        Me.PanelTop.ClientArea.PerformLayout()
        Me.PanelTop.ResumeLayout(False)
        CType(Me.cmbSeriesTypes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelCenter.ResumeLayout(False)
        CType(Me.cmbTrendLine, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.utbThickness, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.utbPeriod, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainPanel.ClientArea.ResumeLayout(False)
        Me.MainPanel.ResumeLayout(False)
        Me.PanelRight.ClientArea.ResumeLayout(False)
        Me.PanelRight.ClientArea.PerformLayout()
        Me.PanelRight.ResumeLayout(False)
        CType(Me.UltraColorPicker1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraFormManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Private WithEvents sampleInfo As Infragistics.Extension.SampleInfoControl
    Private WithEvents SplitterTop As Infragistics.Win.Misc.UltraSplitter
    Private WithEvents PanelTop As Infragistics.Win.Misc.UltraPanel
    Private WithEvents lblSeriesTypes As Infragistics.Win.Misc.UltraLabel
    Private WithEvents cmbSeriesTypes As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private WithEvents lblBrush As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblTrendLine As Infragistics.Win.Misc.UltraLabel
    Private WithEvents PanelCenter As Infragistics.Win.Misc.UltraPanel
    Private WithEvents SplitterRight As Infragistics.Win.Misc.UltraSplitter
    Private WithEvents cmbTrendLine As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private WithEvents btnResetZoom As Infragistics.Win.Misc.UltraButton
    Private WithEvents utbThickness As Infragistics.Win.UltraWinEditors.UltraTrackBar
    Private WithEvents utbPeriod As Infragistics.Win.UltraWinEditors.UltraTrackBar
    Private WithEvents lblThickness As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblPeriod As Infragistics.Win.Misc.UltraLabel
    Private WithEvents MainPanel As Infragistics.Win.Misc.UltraPanel
    Private WithEvents PanelRight As Infragistics.Win.Misc.UltraPanel
    Private WithEvents _CardView_UltraFormManager_Dock_Area_Top As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Private WithEvents ultraFormManager1 As Infragistics.Win.UltraWinForm.UltraFormManager
    Private WithEvents _CardView_UltraFormManager_Dock_Area_Left As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Private WithEvents _CardView_UltraFormManager_Dock_Area_Right As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Private WithEvents _CardView_UltraFormManager_Dock_Area_Bottom As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents UltraColorPicker1 As Infragistics.Win.UltraWinEditors.UltraColorPicker
End Class
