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
		Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
		Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
		Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SampleForm))
		Me.ultraFormManager1 = New Infragistics.Win.UltraWinForm.UltraFormManager(Me.components)
		Me._CardView_UltraFormManager_Dock_Area_Top = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
		Me._CardView_UltraFormManager_Dock_Area_Bottom = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
		Me._CardView_UltraFormManager_Dock_Area_Left = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
		Me._CardView_UltraFormManager_Dock_Area_Right = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
		Me.chkRadiusInverstedAxis = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
		Me.utbRadiusCrossingValue = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
		Me.lblRadiusCrossingValue = New Infragistics.Win.Misc.UltraLabel()
		Me.utbRadiusInnerExtent = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
		Me.lblRadiusInnerExtent = New Infragistics.Win.Misc.UltraLabel()
		Me.utbRadiusExtent = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
		Me.lblRadiusExtent = New Infragistics.Win.Misc.UltraLabel()
		Me.MainPanel = New Infragistics.Win.Misc.UltraPanel()
		Me.PanelCenter = New Infragistics.Win.Misc.UltraPanel()
		Me.SplitterRight = New Infragistics.Win.Misc.UltraSplitter()
		Me.PanelRight = New Infragistics.Win.Misc.UltraPanel()
		Me.ultraTabControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
		Me.ultraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
		Me.ultraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
		Me.chkAngleInvertedAxis = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
		Me.utbAngleCrossingValue = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
		Me.lblAngleCrossingValue = New Infragistics.Win.Misc.UltraLabel()
		Me.utbAngleOffset = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
		Me.lblAngleOffset = New Infragistics.Win.Misc.UltraLabel()
		Me.utbAngleInterval = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
		Me.lblAngleInterval = New Infragistics.Win.Misc.UltraLabel()
		Me.ultraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
		Me.utbRadiusInterval = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
		Me.lblRadiusInterval = New Infragistics.Win.Misc.UltraLabel()
		Me.utbRadiusMax = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
		Me.lblRadiusMax = New Infragistics.Win.Misc.UltraLabel()
		Me.utbRadiusMin = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
		Me.lblRadiusMin = New Infragistics.Win.Misc.UltraLabel()
		Me.btnResetZoom = New Infragistics.Win.Misc.UltraButton()
		Me.SplitterTop = New Infragistics.Win.Misc.UltraSplitter()
		Me.PanelTop = New Infragistics.Win.Misc.UltraPanel()
		Me.sampleInfo = New Infragistics.Extension.SampleInfoControl()
        CType(Me.ultraFormManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkRadiusInverstedAxis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.utbRadiusCrossingValue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.utbRadiusInnerExtent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.utbRadiusExtent, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainPanel.ClientArea.SuspendLayout()
        Me.MainPanel.SuspendLayout()
        Me.PanelCenter.SuspendLayout()
        Me.PanelRight.ClientArea.SuspendLayout()
        Me.PanelRight.SuspendLayout()
        CType(Me.ultraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraTabControl1.SuspendLayout()
        Me.ultraTabPageControl1.SuspendLayout()
        CType(Me.chkAngleInvertedAxis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.utbAngleCrossingValue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.utbAngleOffset, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.utbAngleInterval, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraTabPageControl2.SuspendLayout()
        CType(Me.utbRadiusInterval, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.utbRadiusMax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.utbRadiusMin, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelTop.ClientArea.SuspendLayout()
        Me.PanelTop.SuspendLayout()
        Me.SuspendLayout()
        '
        'ultraFormManager1
        '
        Me.ultraFormManager1.Form = Me
        Me.ultraFormManager1.FormStyleSettings.FormDisplayStyle = CType(4, Infragistics.Win.UltraWinToolbars.FormDisplayStyle)
        Me.ultraFormManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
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
        'chkRadiusInverstedAxis
        '
        resources.ApplyResources(Me.chkRadiusInverstedAxis, "chkRadiusInverstedAxis")
        Me.chkRadiusInverstedAxis.Name = "chkRadiusInverstedAxis"
        '
        'utbRadiusCrossingValue
        '
        resources.ApplyResources(Me.utbRadiusCrossingValue, "utbRadiusCrossingValue")
        Me.utbRadiusCrossingValue.Name = "utbRadiusCrossingValue"
        '
        'Appearance5
        '
        resources.ApplyResources(Appearance5, "Appearance5")
        Me.lblRadiusCrossingValue.Appearance = Appearance5
        resources.ApplyResources(Me.lblRadiusCrossingValue, "lblRadiusCrossingValue")
        Me.lblRadiusCrossingValue.Name = "lblRadiusCrossingValue"
        '
        'utbRadiusInnerExtent
        '
        resources.ApplyResources(Me.utbRadiusInnerExtent, "utbRadiusInnerExtent")
        Me.utbRadiusInnerExtent.Name = "utbRadiusInnerExtent"
        '
        'Appearance6
        '
        resources.ApplyResources(Appearance6, "Appearance6")
        Me.lblRadiusInnerExtent.Appearance = Appearance6
        resources.ApplyResources(Me.lblRadiusInnerExtent, "lblRadiusInnerExtent")
        Me.lblRadiusInnerExtent.Name = "lblRadiusInnerExtent"
        '
        'utbRadiusExtent
        '
        resources.ApplyResources(Me.utbRadiusExtent, "utbRadiusExtent")
        Me.utbRadiusExtent.Name = "utbRadiusExtent"
        '
        'Appearance7
        '
        resources.ApplyResources(Appearance7, "Appearance7")
        Me.lblRadiusExtent.Appearance = Appearance7
        resources.ApplyResources(Me.lblRadiusExtent, "lblRadiusExtent")
        Me.lblRadiusExtent.Name = "lblRadiusExtent"
        '
        'MainPanel
        '
        '
        'MainPanel.ClientArea
        '
        Me.MainPanel.ClientArea.Controls.Add(Me.PanelCenter)
        Me.MainPanel.ClientArea.Controls.Add(Me.SplitterRight)
        Me.MainPanel.ClientArea.Controls.Add(Me.PanelRight)
        Me.MainPanel.ClientArea.Controls.Add(Me.SplitterTop)
        Me.MainPanel.ClientArea.Controls.Add(Me.PanelTop)
        resources.ApplyResources(Me.MainPanel, "MainPanel")
        Me.MainPanel.Name = "MainPanel"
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
        '
        'PanelRight.ClientArea
        '
        Me.PanelRight.ClientArea.Controls.Add(Me.ultraTabControl1)
        Me.PanelRight.ClientArea.Controls.Add(Me.btnResetZoom)
        resources.ApplyResources(Me.PanelRight, "PanelRight")
        Me.PanelRight.Name = "PanelRight"
        '
        'ultraTabControl1
        '
        resources.ApplyResources(Me.ultraTabControl1, "ultraTabControl1")
        Appearance1.BorderAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Me.ultraTabControl1.Appearance = Appearance1
        Me.ultraTabControl1.Controls.Add(Me.ultraTabSharedControlsPage1)
        Me.ultraTabControl1.Controls.Add(Me.ultraTabPageControl1)
        Me.ultraTabControl1.Controls.Add(Me.ultraTabPageControl2)
        Me.ultraTabControl1.Name = "ultraTabControl1"
        Me.ultraTabControl1.SharedControlsPage = Me.ultraTabSharedControlsPage1
        Me.ultraTabControl1.SpaceBeforeTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.ultraTabControl1.Style = CType(7, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        UltraTab1.Key = "CategoryAngleAxis"
        UltraTab1.TabPage = Me.ultraTabPageControl1
        resources.ApplyResources(UltraTab1, "ultraTab1")
        UltraTab1.ForceApplyResources = ""
        UltraTab2.Key = "NumericRadiusAxis"
        UltraTab2.TabPage = Me.ultraTabPageControl2
        resources.ApplyResources(UltraTab2, "ultraTab2")
        UltraTab2.ForceApplyResources = ""
        Me.ultraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2})
        '
        'ultraTabSharedControlsPage1
        '
        resources.ApplyResources(Me.ultraTabSharedControlsPage1, "ultraTabSharedControlsPage1")
        Me.ultraTabSharedControlsPage1.Name = "ultraTabSharedControlsPage1"
        '
        'ultraTabPageControl1
        '
        Me.ultraTabPageControl1.Controls.Add(Me.chkAngleInvertedAxis)
        Me.ultraTabPageControl1.Controls.Add(Me.utbAngleCrossingValue)
        Me.ultraTabPageControl1.Controls.Add(Me.lblAngleCrossingValue)
        Me.ultraTabPageControl1.Controls.Add(Me.utbAngleOffset)
        Me.ultraTabPageControl1.Controls.Add(Me.lblAngleOffset)
        Me.ultraTabPageControl1.Controls.Add(Me.utbAngleInterval)
        Me.ultraTabPageControl1.Controls.Add(Me.lblAngleInterval)
        resources.ApplyResources(Me.ultraTabPageControl1, "ultraTabPageControl1")
        Me.ultraTabPageControl1.Name = "ultraTabPageControl1"
        '
        'chkAngleInvertedAxis
        '
        resources.ApplyResources(Me.chkAngleInvertedAxis, "chkAngleInvertedAxis")
        Me.chkAngleInvertedAxis.Name = "chkAngleInvertedAxis"
        '
        'utbAngleCrossingValue
        '
        resources.ApplyResources(Me.utbAngleCrossingValue, "utbAngleCrossingValue")
        Me.utbAngleCrossingValue.Name = "utbAngleCrossingValue"
        '
        'Appearance2
        '
        resources.ApplyResources(Appearance2, "Appearance2")
        Me.lblAngleCrossingValue.Appearance = Appearance2
        resources.ApplyResources(Me.lblAngleCrossingValue, "lblAngleCrossingValue")
        Me.lblAngleCrossingValue.Name = "lblAngleCrossingValue"
        '
        'utbAngleOffset
        '
        resources.ApplyResources(Me.utbAngleOffset, "utbAngleOffset")
        Me.utbAngleOffset.Name = "utbAngleOffset"
        '
        'Appearance3
        '
        resources.ApplyResources(Appearance3, "Appearance3")
        Me.lblAngleOffset.Appearance = Appearance3
        resources.ApplyResources(Me.lblAngleOffset, "lblAngleOffset")
        Me.lblAngleOffset.Name = "lblAngleOffset"
        '
        'utbAngleInterval
        '
        resources.ApplyResources(Me.utbAngleInterval, "utbAngleInterval")
        Me.utbAngleInterval.Name = "utbAngleInterval"
        '
        'Appearance4
        '
        resources.ApplyResources(Appearance4, "Appearance4")
        Me.lblAngleInterval.Appearance = Appearance4
        resources.ApplyResources(Me.lblAngleInterval, "lblAngleInterval")
        Me.lblAngleInterval.Name = "lblAngleInterval"
        '
        'ultraTabPageControl2
        '
        Me.ultraTabPageControl2.Controls.Add(Me.chkRadiusInverstedAxis)
        Me.ultraTabPageControl2.Controls.Add(Me.utbRadiusCrossingValue)
        Me.ultraTabPageControl2.Controls.Add(Me.lblRadiusCrossingValue)
        Me.ultraTabPageControl2.Controls.Add(Me.utbRadiusInnerExtent)
        Me.ultraTabPageControl2.Controls.Add(Me.lblRadiusInnerExtent)
        Me.ultraTabPageControl2.Controls.Add(Me.utbRadiusExtent)
        Me.ultraTabPageControl2.Controls.Add(Me.lblRadiusExtent)
        Me.ultraTabPageControl2.Controls.Add(Me.utbRadiusInterval)
        Me.ultraTabPageControl2.Controls.Add(Me.lblRadiusInterval)
        Me.ultraTabPageControl2.Controls.Add(Me.utbRadiusMax)
        Me.ultraTabPageControl2.Controls.Add(Me.lblRadiusMax)
        Me.ultraTabPageControl2.Controls.Add(Me.utbRadiusMin)
        Me.ultraTabPageControl2.Controls.Add(Me.lblRadiusMin)
        resources.ApplyResources(Me.ultraTabPageControl2, "ultraTabPageControl2")
        Me.ultraTabPageControl2.Name = "ultraTabPageControl2"
        '
        'utbRadiusInterval
        '
        resources.ApplyResources(Me.utbRadiusInterval, "utbRadiusInterval")
        Me.utbRadiusInterval.Name = "utbRadiusInterval"
        '
        'Appearance8
        '
        resources.ApplyResources(Appearance8, "Appearance8")
        Me.lblRadiusInterval.Appearance = Appearance8
        resources.ApplyResources(Me.lblRadiusInterval, "lblRadiusInterval")
        Me.lblRadiusInterval.Name = "lblRadiusInterval"
        '
        'utbRadiusMax
        '
        resources.ApplyResources(Me.utbRadiusMax, "utbRadiusMax")
        Me.utbRadiusMax.Name = "utbRadiusMax"
        '
        'Appearance9
        '
        resources.ApplyResources(Appearance9, "Appearance9")
        Me.lblRadiusMax.Appearance = Appearance9
        resources.ApplyResources(Me.lblRadiusMax, "lblRadiusMax")
        Me.lblRadiusMax.Name = "lblRadiusMax"
        '
        'utbRadiusMin
        '
        resources.ApplyResources(Me.utbRadiusMin, "utbRadiusMin")
        Me.utbRadiusMin.Name = "utbRadiusMin"
        '
        'Appearance10
        '
        resources.ApplyResources(Appearance10, "Appearance10")
        Me.lblRadiusMin.Appearance = Appearance10
        resources.ApplyResources(Me.lblRadiusMin, "lblRadiusMin")
        Me.lblRadiusMin.Name = "lblRadiusMin"
        '
        'btnResetZoom
        '
        resources.ApplyResources(Me.btnResetZoom, "btnResetZoom")
        Me.btnResetZoom.Name = "btnResetZoom"
        Me.btnResetZoom.ShowFocusRect = False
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
        '
        'PanelTop.ClientArea
        '
        Me.PanelTop.ClientArea.Controls.Add(Me.sampleInfo)
        resources.ApplyResources(Me.PanelTop, "PanelTop")
        Me.PanelTop.Name = "PanelTop"
        Me.PanelTop.Tag = "Top"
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
        'SampleForm
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.MainPanel)
        Me.Controls.Add(Me._CardView_UltraFormManager_Dock_Area_Left)
        Me.Controls.Add(Me._CardView_UltraFormManager_Dock_Area_Right)
        Me.Controls.Add(Me._CardView_UltraFormManager_Dock_Area_Top)
        Me.Controls.Add(Me._CardView_UltraFormManager_Dock_Area_Bottom)
        Me.Name = "SampleForm"
        CType(Me.ultraFormManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkRadiusInverstedAxis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.utbRadiusCrossingValue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.utbRadiusInnerExtent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.utbRadiusExtent, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainPanel.ClientArea.ResumeLayout(False)
        Me.MainPanel.ResumeLayout(False)
        Me.PanelCenter.ResumeLayout(False)
        Me.PanelRight.ClientArea.ResumeLayout(False)
        Me.PanelRight.ResumeLayout(False)
        CType(Me.ultraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraTabControl1.ResumeLayout(False)
        Me.ultraTabPageControl1.ResumeLayout(False)
        Me.ultraTabPageControl1.PerformLayout()
        CType(Me.chkAngleInvertedAxis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.utbAngleCrossingValue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.utbAngleOffset, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.utbAngleInterval, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraTabPageControl2.ResumeLayout(False)
        Me.ultraTabPageControl2.PerformLayout()
        CType(Me.utbRadiusInterval, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.utbRadiusMax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.utbRadiusMin, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelTop.ClientArea.ResumeLayout(False)
        Me.PanelTop.ClientArea.PerformLayout()
        Me.PanelTop.ResumeLayout(False)
        Me.ResumeLayout(False)

  End Sub

  Private WithEvents ultraFormManager1 As Infragistics.Win.UltraWinForm.UltraFormManager

  Private WithEvents MainPanel As Infragistics.Win.Misc.UltraPanel
  Private WithEvents PanelCenter As Infragistics.Win.Misc.UltraPanel
  Private WithEvents SplitterRight As Infragistics.Win.Misc.UltraSplitter
  Private WithEvents PanelRight As Infragistics.Win.Misc.UltraPanel
  Private WithEvents ultraTabControl1 As Infragistics.Win.UltraWinTabControl.UltraTabControl
  Private WithEvents ultraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
  Private WithEvents ultraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
  Private WithEvents chkAngleInvertedAxis As Infragistics.Win.UltraWinEditors.UltraCheckEditor
  Private WithEvents utbAngleCrossingValue As Infragistics.Win.UltraWinEditors.UltraTrackBar
  Private WithEvents lblAngleCrossingValue As Infragistics.Win.Misc.UltraLabel
  Private WithEvents utbAngleOffset As Infragistics.Win.UltraWinEditors.UltraTrackBar
  Private WithEvents lblAngleOffset As Infragistics.Win.Misc.UltraLabel
  Private WithEvents utbAngleInterval As Infragistics.Win.UltraWinEditors.UltraTrackBar
  Private WithEvents lblAngleInterval As Infragistics.Win.Misc.UltraLabel
  Private WithEvents ultraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
  Private WithEvents chkRadiusInverstedAxis As Infragistics.Win.UltraWinEditors.UltraCheckEditor
  Private WithEvents utbRadiusCrossingValue As Infragistics.Win.UltraWinEditors.UltraTrackBar
  Private WithEvents lblRadiusCrossingValue As Infragistics.Win.Misc.UltraLabel
  Private WithEvents utbRadiusInnerExtent As Infragistics.Win.UltraWinEditors.UltraTrackBar
  Private WithEvents lblRadiusInnerExtent As Infragistics.Win.Misc.UltraLabel
  Private WithEvents utbRadiusExtent As Infragistics.Win.UltraWinEditors.UltraTrackBar
  Private WithEvents lblRadiusExtent As Infragistics.Win.Misc.UltraLabel
  Private WithEvents utbRadiusInterval As Infragistics.Win.UltraWinEditors.UltraTrackBar
  Private WithEvents lblRadiusInterval As Infragistics.Win.Misc.UltraLabel
  Private WithEvents utbRadiusMax As Infragistics.Win.UltraWinEditors.UltraTrackBar
  Private WithEvents lblRadiusMax As Infragistics.Win.Misc.UltraLabel
  Private WithEvents utbRadiusMin As Infragistics.Win.UltraWinEditors.UltraTrackBar
  Private WithEvents lblRadiusMin As Infragistics.Win.Misc.UltraLabel
  Private WithEvents btnResetZoom As Infragistics.Win.Misc.UltraButton

  Private WithEvents SplitterTop As Infragistics.Win.Misc.UltraSplitter
  Private WithEvents PanelTop As Infragistics.Win.Misc.UltraPanel
  Private WithEvents sampleInfo As Infragistics.Extension.SampleInfoControl
  Private WithEvents _CardView_UltraFormManager_Dock_Area_Left As Infragistics.Win.UltraWinForm.UltraFormDockArea
  Private WithEvents _CardView_UltraFormManager_Dock_Area_Right As Infragistics.Win.UltraWinForm.UltraFormDockArea
  Private WithEvents _CardView_UltraFormManager_Dock_Area_Top As Infragistics.Win.UltraWinForm.UltraFormDockArea
  Private WithEvents _CardView_UltraFormManager_Dock_Area_Bottom As Infragistics.Win.UltraWinForm.UltraFormDockArea

End Class
