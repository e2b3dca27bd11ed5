<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SampleForm
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing Then
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SampleForm))
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.SplitterRight = New Infragistics.Win.Misc.UltraSplitter
        Me.lblYMin = New Infragistics.Win.Misc.UltraLabel
        Me.SplitterTop = New Infragistics.Win.Misc.UltraSplitter
        Me.lblNumericYAxis = New Infragistics.Win.Misc.UltraLabel
        Me.lblNumericXAxis = New Infragistics.Win.Misc.UltraLabel
        Me.utbYCrossingValue = New Infragistics.Win.UltraWinEditors.UltraTrackBar
        Me.lblYCrossingValue = New Infragistics.Win.Misc.UltraLabel
        Me.utbYInterval = New Infragistics.Win.UltraWinEditors.UltraTrackBar
        Me.lblYInterval = New Infragistics.Win.Misc.UltraLabel
        Me.utbYMax = New Infragistics.Win.UltraWinEditors.UltraTrackBar
        Me.lblYMax = New Infragistics.Win.Misc.UltraLabel
        Me.utbYMin = New Infragistics.Win.UltraWinEditors.UltraTrackBar
        Me.PanelCenter = New Infragistics.Win.Misc.UltraPanel
        Me.PanelRight = New Infragistics.Win.Misc.UltraPanel
        Me.btnResetZoom = New Infragistics.Win.Misc.UltraButton
        Me.lblXMin = New Infragistics.Win.Misc.UltraLabel
        Me.lblXInterval = New Infragistics.Win.Misc.UltraLabel
        Me.utbXInterval = New Infragistics.Win.UltraWinEditors.UltraTrackBar
        Me.lblXCrossingValue = New Infragistics.Win.Misc.UltraLabel
        Me.utbXCrossingValue = New Infragistics.Win.UltraWinEditors.UltraTrackBar
        Me.utbXMin = New Infragistics.Win.UltraWinEditors.UltraTrackBar
        Me.lblXMax = New Infragistics.Win.Misc.UltraLabel
        Me.utbXMax = New Infragistics.Win.UltraWinEditors.UltraTrackBar
        Me.PanelTop = New Infragistics.Win.Misc.UltraPanel
        Me.sampleInfo = New Infragistics.Extension.SampleInfoControl
        Me.MainPanel = New Infragistics.Win.Misc.UltraPanel
        Me._CardView_UltraFormManager_Dock_Area_Top = New Infragistics.Win.UltraWinForm.UltraFormDockArea
        Me.ultraFormManager1 = New Infragistics.Win.UltraWinForm.UltraFormManager(Me.components)
        Me._CardView_UltraFormManager_Dock_Area_Bottom = New Infragistics.Win.UltraWinForm.UltraFormDockArea
        Me._CardView_UltraFormManager_Dock_Area_Left = New Infragistics.Win.UltraWinForm.UltraFormDockArea
        Me._CardView_UltraFormManager_Dock_Area_Right = New Infragistics.Win.UltraWinForm.UltraFormDockArea
        CType(Me.utbYCrossingValue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.utbYInterval, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.utbYMax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.utbYMin, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelCenter.SuspendLayout()
        Me.PanelRight.ClientArea.SuspendLayout()
        Me.PanelRight.SuspendLayout()
        CType(Me.utbXInterval, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.utbXCrossingValue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.utbXMin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.utbXMax, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelTop.ClientArea.SuspendLayout()
        Me.PanelTop.SuspendLayout()
        Me.MainPanel.ClientArea.SuspendLayout()
        Me.MainPanel.SuspendLayout()
        CType(Me.ultraFormManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SplitterRight
        '
        Me.SplitterRight.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.SplitterRight, "SplitterRight")
        Me.SplitterRight.Name = "SplitterRight"
        Me.SplitterRight.RestoreExtent = 250
        '
        'Appearance1
        '
        resources.ApplyResources(Appearance1, "Appearance1")
        Me.lblYMin.Appearance = Appearance1
        resources.ApplyResources(Me.lblYMin, "lblYMin")
        Me.lblYMin.Name = "lblYMin"
        '
        'SplitterTop
        '
        Me.SplitterTop.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.SplitterTop, "SplitterTop")
        Me.SplitterTop.Name = "SplitterTop"
        Me.SplitterTop.RestoreExtent = 100
        '
        'lblNumericYAxis
        '
        resources.ApplyResources(Me.lblNumericYAxis, "lblNumericYAxis")
        Me.lblNumericYAxis.Name = "lblNumericYAxis"
        '
        'lblNumericXAxis
        '
        resources.ApplyResources(Me.lblNumericXAxis, "lblNumericXAxis")
        Me.lblNumericXAxis.Name = "lblNumericXAxis"
        '
        'utbYCrossingValue
        '
        resources.ApplyResources(Me.utbYCrossingValue, "utbYCrossingValue")
        Me.utbYCrossingValue.Name = "utbYCrossingValue"
        '
        'Appearance2
        '
        resources.ApplyResources(Appearance2, "Appearance2")
        Me.lblYCrossingValue.Appearance = Appearance2
        resources.ApplyResources(Me.lblYCrossingValue, "lblYCrossingValue")
        Me.lblYCrossingValue.Name = "lblYCrossingValue"
        '
        'utbYInterval
        '
        resources.ApplyResources(Me.utbYInterval, "utbYInterval")
        Me.utbYInterval.Name = "utbYInterval"
        '
        'Appearance3
        '
        resources.ApplyResources(Appearance3, "Appearance3")
        Me.lblYInterval.Appearance = Appearance3
        resources.ApplyResources(Me.lblYInterval, "lblYInterval")
        Me.lblYInterval.Name = "lblYInterval"
        '
        'utbYMax
        '
        resources.ApplyResources(Me.utbYMax, "utbYMax")
        Me.utbYMax.Name = "utbYMax"
        '
        'Appearance4
        '
        resources.ApplyResources(Appearance4, "Appearance4")
        Me.lblYMax.Appearance = Appearance4
        resources.ApplyResources(Me.lblYMax, "lblYMax")
        Me.lblYMax.Name = "lblYMax"
        '
        'utbYMin
        '
        resources.ApplyResources(Me.utbYMin, "utbYMin")
        Me.utbYMin.Name = "utbYMin"
        '
        'PanelCenter
        '
        Me.PanelCenter.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        resources.ApplyResources(Me.PanelCenter, "PanelCenter")
        Me.PanelCenter.Name = "PanelCenter"
        '
        'PanelRight
        '
        Me.PanelRight.AutoScroll = True
        Me.PanelRight.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        '
        'PanelRight.ClientArea
        '
        Me.PanelRight.ClientArea.Controls.Add(Me.lblNumericYAxis)
        Me.PanelRight.ClientArea.Controls.Add(Me.lblNumericXAxis)
        Me.PanelRight.ClientArea.Controls.Add(Me.utbYCrossingValue)
        Me.PanelRight.ClientArea.Controls.Add(Me.btnResetZoom)
        Me.PanelRight.ClientArea.Controls.Add(Me.lblYCrossingValue)
        Me.PanelRight.ClientArea.Controls.Add(Me.lblXMin)
        Me.PanelRight.ClientArea.Controls.Add(Me.utbYInterval)
        Me.PanelRight.ClientArea.Controls.Add(Me.lblXInterval)
        Me.PanelRight.ClientArea.Controls.Add(Me.lblYInterval)
        Me.PanelRight.ClientArea.Controls.Add(Me.utbXInterval)
        Me.PanelRight.ClientArea.Controls.Add(Me.utbYMax)
        Me.PanelRight.ClientArea.Controls.Add(Me.lblXCrossingValue)
        Me.PanelRight.ClientArea.Controls.Add(Me.lblYMax)
        Me.PanelRight.ClientArea.Controls.Add(Me.utbXCrossingValue)
        Me.PanelRight.ClientArea.Controls.Add(Me.utbYMin)
        Me.PanelRight.ClientArea.Controls.Add(Me.utbXMin)
        Me.PanelRight.ClientArea.Controls.Add(Me.lblYMin)
        Me.PanelRight.ClientArea.Controls.Add(Me.lblXMax)
        Me.PanelRight.ClientArea.Controls.Add(Me.utbXMax)
        resources.ApplyResources(Me.PanelRight, "PanelRight")
        Me.PanelRight.Name = "PanelRight"
        '
        'btnResetZoom
        '
        resources.ApplyResources(Me.btnResetZoom, "btnResetZoom")
        Me.btnResetZoom.Name = "btnResetZoom"
        Me.btnResetZoom.ShowFocusRect = False
        '
        'Appearance5
        '
        resources.ApplyResources(Appearance5, "Appearance5")
        Me.lblXMin.Appearance = Appearance5
        resources.ApplyResources(Me.lblXMin, "lblXMin")
        Me.lblXMin.Name = "lblXMin"
        '
        'Appearance6
        '
        resources.ApplyResources(Appearance6, "Appearance6")
        Me.lblXInterval.Appearance = Appearance6
        resources.ApplyResources(Me.lblXInterval, "lblXInterval")
        Me.lblXInterval.Name = "lblXInterval"
        '
        'utbXInterval
        '
        resources.ApplyResources(Me.utbXInterval, "utbXInterval")
        Me.utbXInterval.Name = "utbXInterval"
        '
        'Appearance7
        '
        resources.ApplyResources(Appearance7, "Appearance7")
        Me.lblXCrossingValue.Appearance = Appearance7
        resources.ApplyResources(Me.lblXCrossingValue, "lblXCrossingValue")
        Me.lblXCrossingValue.Name = "lblXCrossingValue"
        '
        'utbXCrossingValue
        '
        resources.ApplyResources(Me.utbXCrossingValue, "utbXCrossingValue")
        Me.utbXCrossingValue.Name = "utbXCrossingValue"
        '
        'utbXMin
        '
        resources.ApplyResources(Me.utbXMin, "utbXMin")
        Me.utbXMin.Name = "utbXMin"
        '
        'Appearance8
        '
        resources.ApplyResources(Appearance8, "Appearance8")
        Me.lblXMax.Appearance = Appearance8
        resources.ApplyResources(Me.lblXMax, "lblXMax")
        Me.lblXMax.Name = "lblXMax"
        '
        'utbXMax
        '
        resources.ApplyResources(Me.utbXMax, "utbXMax")
        Me.utbXMax.Name = "utbXMax"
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
        Me.ultraFormManager1.FormStyleSettings.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.StandardWithRibbon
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
        CType(Me.utbYCrossingValue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.utbYInterval, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.utbYMax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.utbYMin, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelCenter.ResumeLayout(False)
        Me.PanelRight.ClientArea.ResumeLayout(False)
        Me.PanelRight.ClientArea.PerformLayout()
        Me.PanelRight.ResumeLayout(False)
        CType(Me.utbXInterval, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.utbXCrossingValue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.utbXMin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.utbXMax, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelTop.ClientArea.ResumeLayout(False)
        Me.PanelTop.ClientArea.PerformLayout()
        Me.PanelTop.ResumeLayout(False)
        Me.MainPanel.ClientArea.ResumeLayout(False)
        Me.MainPanel.ResumeLayout(False)
        CType(Me.ultraFormManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

    Private WithEvents SplitterRight As Infragistics.Win.Misc.UltraSplitter
    Private WithEvents lblYMin As Infragistics.Win.Misc.UltraLabel
    Private WithEvents SplitterTop As Infragistics.Win.Misc.UltraSplitter
    Private WithEvents lblNumericYAxis As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblNumericXAxis As Infragistics.Win.Misc.UltraLabel
    Private WithEvents utbYCrossingValue As Infragistics.Win.UltraWinEditors.UltraTrackBar
    Private WithEvents lblYCrossingValue As Infragistics.Win.Misc.UltraLabel
    Private WithEvents utbYInterval As Infragistics.Win.UltraWinEditors.UltraTrackBar
    Private WithEvents lblYInterval As Infragistics.Win.Misc.UltraLabel
    Private WithEvents utbYMax As Infragistics.Win.UltraWinEditors.UltraTrackBar
    Private WithEvents lblYMax As Infragistics.Win.Misc.UltraLabel
    Private WithEvents utbYMin As Infragistics.Win.UltraWinEditors.UltraTrackBar
    Private WithEvents PanelCenter As Infragistics.Win.Misc.UltraPanel
    Private WithEvents PanelRight As Infragistics.Win.Misc.UltraPanel
    Private WithEvents btnResetZoom As Infragistics.Win.Misc.UltraButton
    Private WithEvents lblXMin As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblXInterval As Infragistics.Win.Misc.UltraLabel
    Private WithEvents utbXInterval As Infragistics.Win.UltraWinEditors.UltraTrackBar
    Private WithEvents lblXCrossingValue As Infragistics.Win.Misc.UltraLabel
    Private WithEvents utbXCrossingValue As Infragistics.Win.UltraWinEditors.UltraTrackBar
    Private WithEvents utbXMin As Infragistics.Win.UltraWinEditors.UltraTrackBar
    Private WithEvents lblXMax As Infragistics.Win.Misc.UltraLabel
    Private WithEvents utbXMax As Infragistics.Win.UltraWinEditors.UltraTrackBar
    Private WithEvents PanelTop As Infragistics.Win.Misc.UltraPanel
    Private WithEvents sampleInfo As Infragistics.Extension.SampleInfoControl
    Private WithEvents MainPanel As Infragistics.Win.Misc.UltraPanel
    Private WithEvents _CardView_UltraFormManager_Dock_Area_Top As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Private WithEvents ultraFormManager1 As Infragistics.Win.UltraWinForm.UltraFormManager
    Private WithEvents _CardView_UltraFormManager_Dock_Area_Left As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Private WithEvents _CardView_UltraFormManager_Dock_Area_Right As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Private WithEvents _CardView_UltraFormManager_Dock_Area_Bottom As Infragistics.Win.UltraWinForm.UltraFormDockArea

End Class
