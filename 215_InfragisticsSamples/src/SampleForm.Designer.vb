<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SampleForm
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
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

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SampleForm))
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.sampleInfo = New Infragistics.Extension.SampleInfoControl()
        Me.SplitterTop = New Infragistics.Win.Misc.UltraSplitter()
        Me.lblZoomModifier = New Infragistics.Win.Misc.UltraLabel()
        Me.lblPanModifier = New Infragistics.Win.Misc.UltraLabel()
        Me.lblDefault = New Infragistics.Win.Misc.UltraLabel()
        Me.lblHorizontalZoomCount = New Infragistics.Win.Misc.UltraLabel()
        Me.lblVerticalZoomCount = New Infragistics.Win.Misc.UltraLabel()
        Me.tableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnRight = New Infragistics.Win.Misc.UltraButton()
        Me.btnTop = New Infragistics.Win.Misc.UltraButton()
        Me.btnLeft = New Infragistics.Win.Misc.UltraButton()
        Me.btnDown = New Infragistics.Win.Misc.UltraButton()
        Me.btnCenter = New Infragistics.Win.Misc.UltraButton()
        Me.cmbZoomModifier = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.cmbPanModifier = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.cmbDefault = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.PanelTop = New Infragistics.Win.Misc.UltraPanel()
        Me.gbxInteractions = New Infragistics.Win.Misc.UltraGroupBox()
        Me.PanelCenter = New Infragistics.Win.Misc.UltraPanel()
        Me.SplitterRight = New Infragistics.Win.Misc.UltraSplitter()
        Me.PanelRight = New Infragistics.Win.Misc.UltraPanel()
        Me.chkHorizontalZoom = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.utbHorizontalZoom = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
        Me.chkVerticalZoom = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.utbVerticalZoom = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
        Me.MainPanel = New Infragistics.Win.Misc.UltraPanel()
        Me._CardView_UltraFormManager_Dock_Area_Top = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me.ultraFormManager1 = New Infragistics.Win.UltraWinForm.UltraFormManager(Me.components)
        Me._CardView_UltraFormManager_Dock_Area_Bottom = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._CardView_UltraFormManager_Dock_Area_Left = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._CardView_UltraFormManager_Dock_Area_Right = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me.tableLayoutPanel1.SuspendLayout()
        CType(Me.cmbZoomModifier, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPanModifier, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbDefault, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelTop.ClientArea.SuspendLayout()
        Me.PanelTop.SuspendLayout()
        CType(Me.gbxInteractions, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxInteractions.SuspendLayout()
        Me.PanelCenter.SuspendLayout()
        Me.PanelRight.ClientArea.SuspendLayout()
        Me.PanelRight.SuspendLayout()
        CType(Me.chkHorizontalZoom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.utbHorizontalZoom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkVerticalZoom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.utbVerticalZoom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainPanel.ClientArea.SuspendLayout()
        Me.MainPanel.SuspendLayout()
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
        'lblZoomModifier
        '
        resources.ApplyResources(Appearance4, "Appearance1")
        Me.lblZoomModifier.Appearance = Appearance4
        resources.ApplyResources(Me.lblZoomModifier, "lblZoomModifier")
        Me.lblZoomModifier.Name = "lblZoomModifier"
        '
        'lblPanModifier
        '
        resources.ApplyResources(Appearance1, "Appearance2")
        Me.lblPanModifier.Appearance = Appearance1
        resources.ApplyResources(Me.lblPanModifier, "lblPanModifier")
        Me.lblPanModifier.Name = "lblPanModifier"
        '
        'lblDefault
        '
        resources.ApplyResources(Appearance2, "Appearance3")
        Me.lblDefault.Appearance = Appearance2
        resources.ApplyResources(Me.lblDefault, "lblDefault")
        Me.lblDefault.Name = "lblDefault"
        '
        'lblHorizontalZoomCount
        '
        resources.ApplyResources(Me.lblHorizontalZoomCount, "lblHorizontalZoomCount")
        Me.lblHorizontalZoomCount.Name = "lblHorizontalZoomCount"
        '
        'lblVerticalZoomCount
        '
        resources.ApplyResources(Me.lblVerticalZoomCount, "lblVerticalZoomCount")
        Me.lblVerticalZoomCount.Name = "lblVerticalZoomCount"
        '
        'tableLayoutPanel1
        '
        Me.tableLayoutPanel1.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.tableLayoutPanel1, "tableLayoutPanel1")
        Me.tableLayoutPanel1.Controls.Add(Me.btnRight, 2, 1)
        Me.tableLayoutPanel1.Controls.Add(Me.btnTop, 1, 0)
        Me.tableLayoutPanel1.Controls.Add(Me.btnLeft, 0, 1)
        Me.tableLayoutPanel1.Controls.Add(Me.btnDown, 1, 2)
        Me.tableLayoutPanel1.Controls.Add(Me.btnCenter, 1, 1)
        Me.tableLayoutPanel1.Name = "tableLayoutPanel1"
        '
        'btnRight
        '
        Appearance5.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance5.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btnRight.Appearance = Appearance5
        resources.ApplyResources(Me.btnRight, "btnRight")
        Me.btnRight.Name = "btnRight"
        Me.btnRight.ShowFocusRect = False
        Me.btnRight.Tag = "PanEastButton"
        '
        'btnTop
        '
        Appearance6.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance6.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btnTop.Appearance = Appearance6
        resources.ApplyResources(Me.btnTop, "btnTop")
        Me.btnTop.Name = "btnTop"
        Me.btnTop.ShowFocusRect = False
        Me.btnTop.Tag = "PanNorthButton"
        '
        'btnLeft
        '
        Appearance7.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance7.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btnLeft.Appearance = Appearance7
        resources.ApplyResources(Me.btnLeft, "btnLeft")
        Me.btnLeft.Name = "btnLeft"
        Me.btnLeft.ShowFocusRect = False
        Me.btnLeft.Tag = "PanWestButton"
        '
        'btnDown
        '
        Appearance8.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance8.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btnDown.Appearance = Appearance8
        resources.ApplyResources(Me.btnDown, "btnDown")
        Me.btnDown.Name = "btnDown"
        Me.btnDown.ShowFocusRect = False
        Me.btnDown.Tag = "PanSouthButton"
        '
        'btnCenter
        '
        Appearance3.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance3.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btnCenter.Appearance = Appearance3
        resources.ApplyResources(Me.btnCenter, "btnCenter")
        Me.btnCenter.Name = "btnCenter"
        Me.btnCenter.ShowFocusRect = False
        Me.btnCenter.Tag = "FitWindowButton"
        '
        'cmbZoomModifier
        '
        Me.cmbZoomModifier.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        resources.ApplyResources(Me.cmbZoomModifier, "cmbZoomModifier")
        Me.cmbZoomModifier.Name = "cmbZoomModifier"
        '
        'cmbPanModifier
        '
        Me.cmbPanModifier.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        resources.ApplyResources(Me.cmbPanModifier, "cmbPanModifier")
        Me.cmbPanModifier.Name = "cmbPanModifier"
        '
        'cmbDefault
        '
        Me.cmbDefault.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        resources.ApplyResources(Me.cmbDefault, "cmbDefault")
        Me.cmbDefault.Name = "cmbDefault"
        '
        'PanelTop
        '
        Me.PanelTop.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.PanelTop.ClientArea.Controls.Add(Me.sampleInfo)
        resources.ApplyResources(Me.PanelTop, "PanelTop")
        Me.PanelTop.Name = "PanelTop"
        Me.PanelTop.Tag = "Top"
        '
        'gbxInteractions
        '
        resources.ApplyResources(Me.gbxInteractions, "gbxInteractions")
        Me.gbxInteractions.Controls.Add(Me.cmbZoomModifier)
        Me.gbxInteractions.Controls.Add(Me.cmbPanModifier)
        Me.gbxInteractions.Controls.Add(Me.cmbDefault)
        Me.gbxInteractions.Controls.Add(Me.lblZoomModifier)
        Me.gbxInteractions.Controls.Add(Me.lblPanModifier)
        Me.gbxInteractions.Controls.Add(Me.lblDefault)
        Me.gbxInteractions.Name = "gbxInteractions"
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
        'PanelRight
        '
        Me.PanelRight.AutoScroll = True
        Me.PanelRight.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.PanelRight.ClientArea.Controls.Add(Me.lblHorizontalZoomCount)
        Me.PanelRight.ClientArea.Controls.Add(Me.lblVerticalZoomCount)
        Me.PanelRight.ClientArea.Controls.Add(Me.tableLayoutPanel1)
        Me.PanelRight.ClientArea.Controls.Add(Me.gbxInteractions)
        Me.PanelRight.ClientArea.Controls.Add(Me.chkHorizontalZoom)
        Me.PanelRight.ClientArea.Controls.Add(Me.utbHorizontalZoom)
        Me.PanelRight.ClientArea.Controls.Add(Me.chkVerticalZoom)
        Me.PanelRight.ClientArea.Controls.Add(Me.utbVerticalZoom)
        resources.ApplyResources(Me.PanelRight, "PanelRight")
        Me.PanelRight.Name = "PanelRight"
        '
        'chkHorizontalZoom
        '
        Me.chkHorizontalZoom.Checked = True
        Me.chkHorizontalZoom.CheckState = System.Windows.Forms.CheckState.Checked
        resources.ApplyResources(Me.chkHorizontalZoom, "chkHorizontalZoom")
        Me.chkHorizontalZoom.Name = "chkHorizontalZoom"
        '
        'utbHorizontalZoom
        '
        resources.ApplyResources(Me.utbHorizontalZoom, "utbHorizontalZoom")
        Me.utbHorizontalZoom.Name = "utbHorizontalZoom"
        '
        'chkVerticalZoom
        '
        Me.chkVerticalZoom.Checked = True
        Me.chkVerticalZoom.CheckState = System.Windows.Forms.CheckState.Checked
        resources.ApplyResources(Me.chkVerticalZoom, "chkVerticalZoom")
        Me.chkVerticalZoom.Name = "chkVerticalZoom"
        '
        'utbVerticalZoom
        '
        resources.ApplyResources(Me.utbVerticalZoom, "utbVerticalZoom")
        Me.utbVerticalZoom.Name = "utbVerticalZoom"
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
        Me.ultraFormManager1.FormStyleSettings.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.AllAppearancesOnTitleBar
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
        Me.tableLayoutPanel1.ResumeLayout(False)
        CType(Me.cmbZoomModifier, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbPanModifier, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbDefault, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelTop.ClientArea.ResumeLayout(False)
        Me.PanelTop.ClientArea.PerformLayout()
        Me.PanelTop.ResumeLayout(False)
        CType(Me.gbxInteractions, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxInteractions.ResumeLayout(False)
        Me.gbxInteractions.PerformLayout()
        Me.PanelCenter.ResumeLayout(False)
        Me.PanelRight.ClientArea.ResumeLayout(False)
        Me.PanelRight.ClientArea.PerformLayout()
        Me.PanelRight.ResumeLayout(False)
        CType(Me.chkHorizontalZoom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.utbHorizontalZoom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkVerticalZoom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.utbVerticalZoom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainPanel.ClientArea.ResumeLayout(False)
        Me.MainPanel.ResumeLayout(False)
        CType(Me.ultraFormManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents sampleInfo As Infragistics.Extension.SampleInfoControl
    Private WithEvents SplitterTop As Infragistics.Win.Misc.UltraSplitter
    Private WithEvents lblZoomModifier As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblPanModifier As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblDefault As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblHorizontalZoomCount As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblVerticalZoomCount As Infragistics.Win.Misc.UltraLabel
    Private WithEvents tableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Private WithEvents btnRight As Infragistics.Win.Misc.UltraButton
    Private WithEvents btnTop As Infragistics.Win.Misc.UltraButton
    Private WithEvents btnLeft As Infragistics.Win.Misc.UltraButton
    Private WithEvents btnDown As Infragistics.Win.Misc.UltraButton
    Private WithEvents btnCenter As Infragistics.Win.Misc.UltraButton
    Private WithEvents cmbZoomModifier As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private WithEvents cmbPanModifier As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private WithEvents cmbDefault As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private WithEvents PanelTop As Infragistics.Win.Misc.UltraPanel
    Private WithEvents gbxInteractions As Infragistics.Win.Misc.UltraGroupBox
    Private WithEvents PanelCenter As Infragistics.Win.Misc.UltraPanel
    Private WithEvents SplitterRight As Infragistics.Win.Misc.UltraSplitter
    Private WithEvents PanelRight As Infragistics.Win.Misc.UltraPanel
    Private WithEvents chkHorizontalZoom As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Private WithEvents utbHorizontalZoom As Infragistics.Win.UltraWinEditors.UltraTrackBar
    Private WithEvents chkVerticalZoom As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Private WithEvents utbVerticalZoom As Infragistics.Win.UltraWinEditors.UltraTrackBar
    Private WithEvents MainPanel As Infragistics.Win.Misc.UltraPanel
    Private WithEvents _CardView_UltraFormManager_Dock_Area_Top As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Private WithEvents ultraFormManager1 As Infragistics.Win.UltraWinForm.UltraFormManager
    Private WithEvents _CardView_UltraFormManager_Dock_Area_Left As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Private WithEvents _CardView_UltraFormManager_Dock_Area_Right As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Private WithEvents _CardView_UltraFormManager_Dock_Area_Bottom As Infragistics.Win.UltraWinForm.UltraFormDockArea
End Class
