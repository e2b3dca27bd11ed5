Namespace Infragistics.Samples
Partial Public Class SampleForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Clean up any resources being used.
    ''' </summary>
    ''' <param name="disposing">true if managed resources should be disposed; otherwise, false.</param>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso (components IsNot Nothing) Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private components As System.ComponentModel.IContainer

    #Region "Windows Form Designer generated code"

    ''' <summary>
    ''' Required method for Designer support - do not modify
    ''' the contents of this method with the code editor.
    ''' </summary>
    <DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container

        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SampleForm))
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.sampleInfo = New Infragistics.Extension.SampleInfoControl
        Me.SplitterTop = New Infragistics.Win.Misc.UltraSplitter
        Me.utbDataPoints = New Infragistics.Win.UltraWinEditors.UltraTrackBar
        Me.lblDataPoints = New Infragistics.Win.Misc.UltraLabel
        Me.utbPriceChartRange = New Infragistics.Win.UltraWinEditors.UltraTrackBar
        Me.lblPriceChartRange = New Infragistics.Win.Misc.UltraLabel
        Me.utbPriceChartStart = New Infragistics.Win.UltraWinEditors.UltraTrackBar
        Me.lblPriceChartStart = New Infragistics.Win.Misc.UltraLabel
        Me.utbVolumeChartRange = New Infragistics.Win.UltraWinEditors.UltraTrackBar
        Me.lblVolumeChartRange = New Infragistics.Win.Misc.UltraLabel
        Me.gbxPriceChart = New Infragistics.Win.Misc.UltraGroupBox
        Me.utbVolumeChartStart = New Infragistics.Win.UltraWinEditors.UltraTrackBar
        Me.PanelTop = New Infragistics.Win.Misc.UltraPanel
        Me.btnReset = New Infragistics.Win.Misc.UltraButton
        Me.btnBind = New Infragistics.Win.Misc.UltraButton
        Me.gbxVolumeChart = New Infragistics.Win.Misc.UltraGroupBox
        Me.lblVolumeChartStart = New Infragistics.Win.Misc.UltraLabel
        Me.PanelCenter = New Infragistics.Win.Misc.UltraPanel
        Me.SplitterRight = New Infragistics.Win.Misc.UltraSplitter
        Me.PanelRight = New Infragistics.Win.Misc.UltraPanel
        Me.MainPanel = New Infragistics.Win.Misc.UltraPanel
        Me._SampleForm_UltraFormManager_Dock_Area_Top = New Infragistics.Win.UltraWinForm.UltraFormDockArea
        Me.ultraFormManager1 = New Infragistics.Win.UltraWinForm.UltraFormManager(Me.components)
        Me._SampleForm_UltraFormManager_Dock_Area_Bottom = New Infragistics.Win.UltraWinForm.UltraFormDockArea
        Me._SampleForm_UltraFormManager_Dock_Area_Left = New Infragistics.Win.UltraWinForm.UltraFormDockArea
        Me._SampleForm_UltraFormManager_Dock_Area_Right = New Infragistics.Win.UltraWinForm.UltraFormDockArea
        CType(Me.utbDataPoints, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.utbPriceChartRange, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.utbPriceChartStart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.utbVolumeChartRange, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbxPriceChart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxPriceChart.SuspendLayout()
        CType(Me.utbVolumeChartStart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelTop.ClientArea.SuspendLayout()
        Me.PanelTop.SuspendLayout()
        CType(Me.gbxVolumeChart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxVolumeChart.SuspendLayout()
        Me.PanelCenter.SuspendLayout()
        Me.PanelRight.ClientArea.SuspendLayout()
        Me.PanelRight.SuspendLayout()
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
        'utbDataPoints
        '
        resources.ApplyResources(Me.utbDataPoints, "utbDataPoints")
        Me.utbDataPoints.Name = "utbDataPoints"
        '
        'Appearance11
        '
        resources.ApplyResources(Appearance11, "Appearance11")
        Me.lblDataPoints.Appearance = Appearance11
        resources.ApplyResources(Me.lblDataPoints, "lblDataPoints")
        Me.lblDataPoints.Name = "lblDataPoints"
        '
        'utbPriceChartRange
        '
        resources.ApplyResources(Me.utbPriceChartRange, "utbPriceChartRange")
        Me.utbPriceChartRange.Name = "utbPriceChartRange"
        '
        'Appearance12
        '
        resources.ApplyResources(Appearance12, "Appearance12")
        Me.lblPriceChartRange.Appearance = Appearance12
        resources.ApplyResources(Me.lblPriceChartRange, "lblPriceChartRange")
        Me.lblPriceChartRange.Name = "lblPriceChartRange"
        '
        'utbPriceChartStart
        '
        resources.ApplyResources(Me.utbPriceChartStart, "utbPriceChartStart")
        Me.utbPriceChartStart.Name = "utbPriceChartStart"
        '
        'Appearance13
        '
        resources.ApplyResources(Appearance13, "Appearance13")
        Me.lblPriceChartStart.Appearance = Appearance13
        resources.ApplyResources(Me.lblPriceChartStart, "lblPriceChartStart")
        Me.lblPriceChartStart.Name = "lblPriceChartStart"
        '
        'utbVolumeChartRange
        '
        resources.ApplyResources(Me.utbVolumeChartRange, "utbVolumeChartRange")
        Me.utbVolumeChartRange.Name = "utbVolumeChartRange"
        '
        'Appearance14
        '
        resources.ApplyResources(Appearance14, "Appearance14")
        Me.lblVolumeChartRange.Appearance = Appearance14
        resources.ApplyResources(Me.lblVolumeChartRange, "lblVolumeChartRange")
        Me.lblVolumeChartRange.Name = "lblVolumeChartRange"
        '
        'gbxPriceChart
        '
        resources.ApplyResources(Me.gbxPriceChart, "gbxPriceChart")
        Me.gbxPriceChart.Controls.Add(Me.utbPriceChartRange)
        Me.gbxPriceChart.Controls.Add(Me.lblPriceChartRange)
        Me.gbxPriceChart.Controls.Add(Me.utbPriceChartStart)
        Me.gbxPriceChart.Controls.Add(Me.lblPriceChartStart)
        Me.gbxPriceChart.Name = "gbxPriceChart"
        '
        'utbVolumeChartStart
        '
        resources.ApplyResources(Me.utbVolumeChartStart, "utbVolumeChartStart")
        Me.utbVolumeChartStart.Name = "utbVolumeChartStart"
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
        'btnReset
        '
        resources.ApplyResources(Me.btnReset, "btnReset")
        Me.btnReset.Name = "btnReset"
        Me.btnReset.ShowFocusRect = False
        '
        'btnBind
        '
        resources.ApplyResources(Me.btnBind, "btnBind")
        Me.btnBind.Name = "btnBind"
        Me.btnBind.ShowFocusRect = False
        '
        'gbxVolumeChart
        '
        resources.ApplyResources(Me.gbxVolumeChart, "gbxVolumeChart")
        Me.gbxVolumeChart.Controls.Add(Me.utbVolumeChartRange)
        Me.gbxVolumeChart.Controls.Add(Me.lblVolumeChartRange)
        Me.gbxVolumeChart.Controls.Add(Me.utbVolumeChartStart)
        Me.gbxVolumeChart.Controls.Add(Me.lblVolumeChartStart)
        Me.gbxVolumeChart.Name = "gbxVolumeChart"
        '
        'Appearance15
        '
        resources.ApplyResources(Appearance15, "Appearance15")
        Me.lblVolumeChartStart.Appearance = Appearance15
        resources.ApplyResources(Me.lblVolumeChartStart, "lblVolumeChartStart")
        Me.lblVolumeChartStart.Name = "lblVolumeChartStart"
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
        Me.PanelRight.ClientArea.Controls.Add(Me.btnReset)
        Me.PanelRight.ClientArea.Controls.Add(Me.btnBind)
        Me.PanelRight.ClientArea.Controls.Add(Me.gbxVolumeChart)
        Me.PanelRight.ClientArea.Controls.Add(Me.gbxPriceChart)
        Me.PanelRight.ClientArea.Controls.Add(Me.utbDataPoints)
        Me.PanelRight.ClientArea.Controls.Add(Me.lblDataPoints)
        resources.ApplyResources(Me.PanelRight, "PanelRight")
        Me.PanelRight.Name = "PanelRight"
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
        '_SampleForm_UltraFormManager_Dock_Area_Top
        '
        Me._SampleForm_UltraFormManager_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._SampleForm_UltraFormManager_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._SampleForm_UltraFormManager_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Top
        Me._SampleForm_UltraFormManager_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._SampleForm_UltraFormManager_Dock_Area_Top.FormManager = Me.ultraFormManager1
        resources.ApplyResources(Me._SampleForm_UltraFormManager_Dock_Area_Top, "_SampleForm_UltraFormManager_Dock_Area_Top")
        Me._SampleForm_UltraFormManager_Dock_Area_Top.Name = "_SampleForm_UltraFormManager_Dock_Area_Top"
        '
        'ultraFormManager1
        '
        Me.ultraFormManager1.Form = Me
        Me.ultraFormManager1.FormStyleSettings.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.StandardWithRibbon
        Me.ultraFormManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        '_SampleForm_UltraFormManager_Dock_Area_Bottom
        '
        Me._SampleForm_UltraFormManager_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._SampleForm_UltraFormManager_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._SampleForm_UltraFormManager_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Bottom
        Me._SampleForm_UltraFormManager_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._SampleForm_UltraFormManager_Dock_Area_Bottom.FormManager = Me.ultraFormManager1
        Me._SampleForm_UltraFormManager_Dock_Area_Bottom.InitialResizeAreaExtent = 8
        resources.ApplyResources(Me._SampleForm_UltraFormManager_Dock_Area_Bottom, "_SampleForm_UltraFormManager_Dock_Area_Bottom")
        Me._SampleForm_UltraFormManager_Dock_Area_Bottom.Name = "_SampleForm_UltraFormManager_Dock_Area_Bottom"
        '
        '_SampleForm_UltraFormManager_Dock_Area_Left
        '
        Me._SampleForm_UltraFormManager_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._SampleForm_UltraFormManager_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._SampleForm_UltraFormManager_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Left
        Me._SampleForm_UltraFormManager_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._SampleForm_UltraFormManager_Dock_Area_Left.FormManager = Me.ultraFormManager1
        Me._SampleForm_UltraFormManager_Dock_Area_Left.InitialResizeAreaExtent = 8
        resources.ApplyResources(Me._SampleForm_UltraFormManager_Dock_Area_Left, "_SampleForm_UltraFormManager_Dock_Area_Left")
        Me._SampleForm_UltraFormManager_Dock_Area_Left.Name = "_SampleForm_UltraFormManager_Dock_Area_Left"
        '
        '_SampleForm_UltraFormManager_Dock_Area_Right
        '
        Me._SampleForm_UltraFormManager_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._SampleForm_UltraFormManager_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._SampleForm_UltraFormManager_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Right
        Me._SampleForm_UltraFormManager_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._SampleForm_UltraFormManager_Dock_Area_Right.FormManager = Me.ultraFormManager1
        Me._SampleForm_UltraFormManager_Dock_Area_Right.InitialResizeAreaExtent = 8
        resources.ApplyResources(Me._SampleForm_UltraFormManager_Dock_Area_Right, "_SampleForm_UltraFormManager_Dock_Area_Right")
        Me._SampleForm_UltraFormManager_Dock_Area_Right.Name = "_SampleForm_UltraFormManager_Dock_Area_Right"
        '
        'SampleForm
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.MainPanel)
        Me.Controls.Add(Me._SampleForm_UltraFormManager_Dock_Area_Left)
        Me.Controls.Add(Me._SampleForm_UltraFormManager_Dock_Area_Right)
        Me.Controls.Add(Me._SampleForm_UltraFormManager_Dock_Area_Top)
        Me.Controls.Add(Me._SampleForm_UltraFormManager_Dock_Area_Bottom)
        Me.Name = "SampleForm"
        CType(Me.utbDataPoints, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.utbPriceChartRange, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.utbPriceChartStart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.utbVolumeChartRange, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gbxPriceChart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxPriceChart.ResumeLayout(False)
        Me.gbxPriceChart.PerformLayout()
        CType(Me.utbVolumeChartStart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelTop.ClientArea.ResumeLayout(False)
        Me.PanelTop.ClientArea.PerformLayout()
        Me.PanelTop.ResumeLayout(False)
        CType(Me.gbxVolumeChart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxVolumeChart.ResumeLayout(False)
        Me.gbxVolumeChart.PerformLayout()
        Me.PanelCenter.ResumeLayout(False)
        Me.PanelRight.ClientArea.ResumeLayout(False)
        Me.PanelRight.ClientArea.PerformLayout()
        Me.PanelRight.ResumeLayout(False)
        Me.MainPanel.ClientArea.ResumeLayout(False)
        Me.MainPanel.ResumeLayout(False)
        CType(Me.ultraFormManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents sampleInfo As Infragistics.Extension.SampleInfoControl
    Private WithEvents SplitterTop As Infragistics.Win.Misc.UltraSplitter
    Private WithEvents utbDataPoints As Infragistics.Win.UltraWinEditors.UltraTrackBar
    Private WithEvents lblDataPoints As Infragistics.Win.Misc.UltraLabel
    Private WithEvents utbPriceChartRange As Infragistics.Win.UltraWinEditors.UltraTrackBar
    Private WithEvents lblPriceChartRange As Infragistics.Win.Misc.UltraLabel
    Private WithEvents utbPriceChartStart As Infragistics.Win.UltraWinEditors.UltraTrackBar
    Private WithEvents lblPriceChartStart As Infragistics.Win.Misc.UltraLabel
    Private WithEvents utbVolumeChartRange As Infragistics.Win.UltraWinEditors.UltraTrackBar
    Private WithEvents lblVolumeChartRange As Infragistics.Win.Misc.UltraLabel
    Private WithEvents gbxPriceChart As Infragistics.Win.Misc.UltraGroupBox
    Private WithEvents utbVolumeChartStart As Infragistics.Win.UltraWinEditors.UltraTrackBar
    Private WithEvents PanelTop As Infragistics.Win.Misc.UltraPanel
    Private WithEvents btnReset As Infragistics.Win.Misc.UltraButton
    Private WithEvents btnBind As Infragistics.Win.Misc.UltraButton
    Private WithEvents gbxVolumeChart As Infragistics.Win.Misc.UltraGroupBox
    Private WithEvents lblVolumeChartStart As Infragistics.Win.Misc.UltraLabel
    Private WithEvents PanelCenter As Infragistics.Win.Misc.UltraPanel
    Private WithEvents SplitterRight As Infragistics.Win.Misc.UltraSplitter
    Private WithEvents PanelRight As Infragistics.Win.Misc.UltraPanel
    Private WithEvents MainPanel As Infragistics.Win.Misc.UltraPanel
    Private WithEvents _SampleForm_UltraFormManager_Dock_Area_Top As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Private WithEvents ultraFormManager1 As Infragistics.Win.UltraWinForm.UltraFormManager
    Private WithEvents _SampleForm_UltraFormManager_Dock_Area_Left As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Private WithEvents _SampleForm_UltraFormManager_Dock_Area_Right As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Private WithEvents _SampleForm_UltraFormManager_Dock_Area_Bottom As Infragistics.Win.UltraWinForm.UltraFormDockArea

#End Region

End Class
End Namespace
