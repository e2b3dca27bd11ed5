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
		Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
		Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
		Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Me.SplitterTop = New Infragistics.Win.Misc.UltraSplitter()
		Me.btnResetZoom = New Infragistics.Win.Misc.UltraButton()
		Me.ultraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
		Me.ultraTabControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
		Me.ultraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
		Me.utbAngleMax = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
		Me.lblAngleMax = New Infragistics.Win.Misc.UltraLabel()
		Me.utbAngleMin = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
		Me.lblAngleMin = New Infragistics.Win.Misc.UltraLabel()
		Me.chkAngleInvertedAxis = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
		Me.utbAngleCrossingValue = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
		Me.lblAngleCrossingValue = New Infragistics.Win.Misc.UltraLabel()
		Me.utbAngleOffset = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
		Me.lblAngleOffset = New Infragistics.Win.Misc.UltraLabel()
		Me.utbAngleInterval = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
		Me.lblAngleInterval = New Infragistics.Win.Misc.UltraLabel()
		Me.ultraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
		Me.chkRadiusInvertedAxis = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
		Me.utbRadiusCrossingValue = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
		Me.lblRadiusCrossingValue = New Infragistics.Win.Misc.UltraLabel()
		Me.utbRadiusInnerExtent = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
		Me.lblRadiusInnerExtent = New Infragistics.Win.Misc.UltraLabel()
		Me.utbRadiusExtent = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
		Me.lblRadiusExtent = New Infragistics.Win.Misc.UltraLabel()
		Me.utbRadiusInterval = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
		Me.lblRadiusInterval = New Infragistics.Win.Misc.UltraLabel()
		Me.utbRadiusMax = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
		Me.lblRadiusMax = New Infragistics.Win.Misc.UltraLabel()
		Me.utbRadiusMin = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
		Me.lblRadiusMin = New Infragistics.Win.Misc.UltraLabel()
		Me.PanelCenter = New Infragistics.Win.Misc.UltraPanel()
		Me.SplitterRight = New Infragistics.Win.Misc.UltraSplitter()
		Me.PanelRight = New Infragistics.Win.Misc.UltraPanel()
		Me.MainPanel = New Infragistics.Win.Misc.UltraPanel()
		Me.PanelTop = New Infragistics.Win.Misc.UltraPanel()
		Me._CardView_UltraFormManager_Dock_Area_Top = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
		Me.ultraFormManager1 = New Infragistics.Win.UltraWinForm.UltraFormManager(Me.components)
		Me._CardView_UltraFormManager_Dock_Area_Bottom = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
		Me._CardView_UltraFormManager_Dock_Area_Left = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
		Me._CardView_UltraFormManager_Dock_Area_Right = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
		Me.sampleInfo = New Infragistics.Extension.SampleInfoControl()
		CType(Me.ultraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.ultraTabControl1.SuspendLayout()
		Me.ultraTabPageControl1.SuspendLayout()
		CType(Me.utbAngleMax, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.utbAngleMin, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.chkAngleInvertedAxis, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.utbAngleCrossingValue, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.utbAngleOffset, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.utbAngleInterval, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.ultraTabPageControl2.SuspendLayout()
		CType(Me.chkRadiusInvertedAxis, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.utbRadiusCrossingValue, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.utbRadiusInnerExtent, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.utbRadiusExtent, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.utbRadiusInterval, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.utbRadiusMax, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.utbRadiusMin, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.PanelCenter.SuspendLayout()
		Me.PanelRight.ClientArea.SuspendLayout()
		Me.PanelRight.SuspendLayout()
		Me.MainPanel.ClientArea.SuspendLayout()
		Me.MainPanel.SuspendLayout()
		Me.PanelTop.ClientArea.SuspendLayout()
		Me.PanelTop.SuspendLayout()
		CType(Me.ultraFormManager1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'SplitterTop
		'
		Me.SplitterTop.BackColor = System.Drawing.SystemColors.Control
		resources.ApplyResources(Me.SplitterTop, "SplitterTop")
		Me.SplitterTop.Name = "SplitterTop"
		Me.SplitterTop.RestoreExtent = 100
		'
		'btnResetZoom
		'
		resources.ApplyResources(Me.btnResetZoom, "btnResetZoom")
		Me.btnResetZoom.Name = "btnResetZoom"
		Me.btnResetZoom.ShowFocusRect = False
		'
		'ultraTabSharedControlsPage1
		'
		resources.ApplyResources(Me.ultraTabSharedControlsPage1, "ultraTabSharedControlsPage1")
		Me.ultraTabSharedControlsPage1.Name = "ultraTabSharedControlsPage1"
		'
		'ultraTabControl1
		'
		resources.ApplyResources(Me.ultraTabControl1, "ultraTabControl1")
		Appearance1.BorderAlpha = Infragistics.Win.Alpha.Transparent
		Me.ultraTabControl1.Appearance = Appearance1
		Me.ultraTabControl1.Controls.Add(Me.ultraTabSharedControlsPage1)
		Me.ultraTabControl1.Controls.Add(Me.ultraTabPageControl1)
		Me.ultraTabControl1.Controls.Add(Me.ultraTabPageControl2)
		Me.ultraTabControl1.Name = "ultraTabControl1"
		Me.ultraTabControl1.SharedControlsPage = Me.ultraTabSharedControlsPage1
		Me.ultraTabControl1.SpaceBeforeTabs = New Infragistics.Win.DefaultableInteger(0)
		Me.ultraTabControl1.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Office2007TransperantOnGlass
		UltraTab1.Key = "NumericAngleAxis"
		UltraTab1.TabPage = Me.ultraTabPageControl1
		resources.ApplyResources(UltraTab1, "ultraTab1")
		UltraTab1.ForceApplyResources = ""
		UltraTab2.Key = "NumericRadiusAxis"
		UltraTab2.TabPage = Me.ultraTabPageControl2
		resources.ApplyResources(UltraTab2, "ultraTab2")
		UltraTab2.ForceApplyResources = ""
		Me.ultraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2})
		'
		'ultraTabPageControl1
		'
		Me.ultraTabPageControl1.Controls.Add(Me.utbAngleMax)
		Me.ultraTabPageControl1.Controls.Add(Me.lblAngleMax)
		Me.ultraTabPageControl1.Controls.Add(Me.utbAngleMin)
		Me.ultraTabPageControl1.Controls.Add(Me.lblAngleMin)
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
		'utbAngleMax
		'
		resources.ApplyResources(Me.utbAngleMax, "utbAngleMax")
		Me.utbAngleMax.Name = "utbAngleMax"
		'
		'lblAngleMax
		'
		resources.ApplyResources(Appearance2, "Appearance2")
		Me.lblAngleMax.Appearance = Appearance2
		resources.ApplyResources(Me.lblAngleMax, "lblAngleMax")
		Me.lblAngleMax.Name = "lblAngleMax"
		'
		'utbAngleMin
		'
		resources.ApplyResources(Me.utbAngleMin, "utbAngleMin")
		Me.utbAngleMin.Name = "utbAngleMin"
		'
		'lblAngleMin
		'
		resources.ApplyResources(Appearance3, "Appearance3")
		Me.lblAngleMin.Appearance = Appearance3
		resources.ApplyResources(Me.lblAngleMin, "lblAngleMin")
		Me.lblAngleMin.Name = "lblAngleMin"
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
		'lblAngleCrossingValue
		'
		resources.ApplyResources(Appearance4, "Appearance4")
		Me.lblAngleCrossingValue.Appearance = Appearance4
		resources.ApplyResources(Me.lblAngleCrossingValue, "lblAngleCrossingValue")
		Me.lblAngleCrossingValue.Name = "lblAngleCrossingValue"
		'
		'utbAngleOffset
		'
		resources.ApplyResources(Me.utbAngleOffset, "utbAngleOffset")
		Me.utbAngleOffset.Name = "utbAngleOffset"
		'
		'lblAngleOffset
		'
		resources.ApplyResources(Appearance5, "Appearance5")
		Me.lblAngleOffset.Appearance = Appearance5
		resources.ApplyResources(Me.lblAngleOffset, "lblAngleOffset")
		Me.lblAngleOffset.Name = "lblAngleOffset"
		'
		'utbAngleInterval
		'
		resources.ApplyResources(Me.utbAngleInterval, "utbAngleInterval")
		Me.utbAngleInterval.Name = "utbAngleInterval"
		'
		'lblAngleInterval
		'
		resources.ApplyResources(Appearance6, "Appearance6")
		Me.lblAngleInterval.Appearance = Appearance6
		resources.ApplyResources(Me.lblAngleInterval, "lblAngleInterval")
		Me.lblAngleInterval.Name = "lblAngleInterval"
		'
		'ultraTabPageControl2
		'
		Me.ultraTabPageControl2.Controls.Add(Me.chkRadiusInvertedAxis)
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
		'chkRadiusInvertedAxis
		'
		resources.ApplyResources(Me.chkRadiusInvertedAxis, "chkRadiusInvertedAxis")
		Me.chkRadiusInvertedAxis.Name = "chkRadiusInvertedAxis"
		'
		'utbRadiusCrossingValue
		'
		resources.ApplyResources(Me.utbRadiusCrossingValue, "utbRadiusCrossingValue")
		Me.utbRadiusCrossingValue.Name = "utbRadiusCrossingValue"
		'
		'lblRadiusCrossingValue
		'
		resources.ApplyResources(Appearance7, "Appearance7")
		Me.lblRadiusCrossingValue.Appearance = Appearance7
		resources.ApplyResources(Me.lblRadiusCrossingValue, "lblRadiusCrossingValue")
		Me.lblRadiusCrossingValue.Name = "lblRadiusCrossingValue"
		'
		'utbRadiusInnerExtent
		'
		resources.ApplyResources(Me.utbRadiusInnerExtent, "utbRadiusInnerExtent")
		Me.utbRadiusInnerExtent.Name = "utbRadiusInnerExtent"
		'
		'lblRadiusInnerExtent
		'
		resources.ApplyResources(Appearance8, "Appearance8")
		Me.lblRadiusInnerExtent.Appearance = Appearance8
		resources.ApplyResources(Me.lblRadiusInnerExtent, "lblRadiusInnerExtent")
		Me.lblRadiusInnerExtent.Name = "lblRadiusInnerExtent"
		'
		'utbRadiusExtent
		'
		resources.ApplyResources(Me.utbRadiusExtent, "utbRadiusExtent")
		Me.utbRadiusExtent.Name = "utbRadiusExtent"
		'
		'lblRadiusExtent
		'
		resources.ApplyResources(Appearance9, "Appearance9")
		Me.lblRadiusExtent.Appearance = Appearance9
		resources.ApplyResources(Me.lblRadiusExtent, "lblRadiusExtent")
		Me.lblRadiusExtent.Name = "lblRadiusExtent"
		'
		'utbRadiusInterval
		'
		resources.ApplyResources(Me.utbRadiusInterval, "utbRadiusInterval")
		Me.utbRadiusInterval.Name = "utbRadiusInterval"
		'
		'lblRadiusInterval
		'
		resources.ApplyResources(Appearance10, "Appearance10")
		Me.lblRadiusInterval.Appearance = Appearance10
		resources.ApplyResources(Me.lblRadiusInterval, "lblRadiusInterval")
		Me.lblRadiusInterval.Name = "lblRadiusInterval"
		'
		'utbRadiusMax
		'
		resources.ApplyResources(Me.utbRadiusMax, "utbRadiusMax")
		Me.utbRadiusMax.Name = "utbRadiusMax"
		'
		'lblRadiusMax
		'
		resources.ApplyResources(Appearance11, "Appearance11")
		Me.lblRadiusMax.Appearance = Appearance11
		resources.ApplyResources(Me.lblRadiusMax, "lblRadiusMax")
		Me.lblRadiusMax.Name = "lblRadiusMax"
		'
		'utbRadiusMin
		'
		resources.ApplyResources(Me.utbRadiusMin, "utbRadiusMin")
		Me.utbRadiusMin.Name = "utbRadiusMin"
		'
		'lblRadiusMin
		'
		resources.ApplyResources(Appearance12, "Appearance12")
		Me.lblRadiusMin.Appearance = Appearance12
		resources.ApplyResources(Me.lblRadiusMin, "lblRadiusMin")
		Me.lblRadiusMin.Name = "lblRadiusMin"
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
		Me.PanelRight.ClientArea.Controls.Add(Me.ultraTabControl1)
		Me.PanelRight.ClientArea.Controls.Add(Me.btnResetZoom)
		resources.ApplyResources(Me.PanelRight, "PanelRight")
		Me.PanelRight.Name = "PanelRight"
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
		'PanelTop
		'
		Me.PanelTop.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
		Me.PanelTop.ClientArea.Controls.Add(Me.sampleInfo)
		resources.ApplyResources(Me.PanelTop, "PanelTop")
		Me.PanelTop.Name = "PanelTop"
		Me.PanelTop.Tag = "Top"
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
		Me.ultraFormManager1.FormStyleSettings.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.MDI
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
		CType(Me.ultraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ultraTabControl1.ResumeLayout(False)
		Me.ultraTabPageControl1.ResumeLayout(False)
		Me.ultraTabPageControl1.PerformLayout()
		CType(Me.utbAngleMax, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.utbAngleMin, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.chkAngleInvertedAxis, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.utbAngleCrossingValue, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.utbAngleOffset, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.utbAngleInterval, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ultraTabPageControl2.ResumeLayout(False)
		Me.ultraTabPageControl2.PerformLayout()
		CType(Me.chkRadiusInvertedAxis, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.utbRadiusCrossingValue, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.utbRadiusInnerExtent, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.utbRadiusExtent, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.utbRadiusInterval, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.utbRadiusMax, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.utbRadiusMin, System.ComponentModel.ISupportInitialize).EndInit()
		Me.PanelCenter.ResumeLayout(False)
		Me.PanelRight.ClientArea.ResumeLayout(False)
		Me.PanelRight.ResumeLayout(False)
		Me.MainPanel.ClientArea.ResumeLayout(False)
		Me.MainPanel.ResumeLayout(False)
		Me.PanelTop.ClientArea.ResumeLayout(False)
		Me.PanelTop.ClientArea.PerformLayout()
		Me.PanelTop.ResumeLayout(False)
		CType(Me.ultraFormManager1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub

	Private WithEvents sampleInfo As Infragistics.Extension.SampleInfoControl
	Private WithEvents SplitterTop As Infragistics.Win.Misc.UltraSplitter
	Private WithEvents btnResetZoom As Infragistics.Win.Misc.UltraButton
	Private WithEvents ultraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
	Private WithEvents ultraTabControl1 As Infragistics.Win.UltraWinTabControl.UltraTabControl
	Private WithEvents ultraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
	Private WithEvents utbAngleMax As Infragistics.Win.UltraWinEditors.UltraTrackBar
	Private WithEvents lblAngleMax As Infragistics.Win.Misc.UltraLabel
	Private WithEvents utbAngleMin As Infragistics.Win.UltraWinEditors.UltraTrackBar
	Private WithEvents lblAngleMin As Infragistics.Win.Misc.UltraLabel
	Private WithEvents chkAngleInvertedAxis As Infragistics.Win.UltraWinEditors.UltraCheckEditor
	Private WithEvents utbAngleCrossingValue As Infragistics.Win.UltraWinEditors.UltraTrackBar
	Private WithEvents lblAngleCrossingValue As Infragistics.Win.Misc.UltraLabel
	Private WithEvents utbAngleOffset As Infragistics.Win.UltraWinEditors.UltraTrackBar
	Private WithEvents lblAngleOffset As Infragistics.Win.Misc.UltraLabel
	Private WithEvents utbAngleInterval As Infragistics.Win.UltraWinEditors.UltraTrackBar
	Private WithEvents lblAngleInterval As Infragistics.Win.Misc.UltraLabel
	Private WithEvents ultraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
	Private WithEvents chkRadiusInvertedAxis As Infragistics.Win.UltraWinEditors.UltraCheckEditor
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
	Private WithEvents PanelCenter As Infragistics.Win.Misc.UltraPanel
	Private WithEvents SplitterRight As Infragistics.Win.Misc.UltraSplitter
	Private WithEvents PanelRight As Infragistics.Win.Misc.UltraPanel
	Private WithEvents MainPanel As Infragistics.Win.Misc.UltraPanel
	Private WithEvents PanelTop As Infragistics.Win.Misc.UltraPanel
    Private WithEvents _CardView_UltraFormManager_Dock_Area_Top As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Private WithEvents ultraFormManager1 As Infragistics.Win.UltraWinForm.UltraFormManager
    Private WithEvents _CardView_UltraFormManager_Dock_Area_Left As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Private WithEvents _CardView_UltraFormManager_Dock_Area_Right As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Private WithEvents _CardView_UltraFormManager_Dock_Area_Bottom As Infragistics.Win.UltraWinForm.UltraFormDockArea
End Class
