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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SampleForm))
        Me.UltraFormManager1 = New Infragistics.Win.UltraWinForm.UltraFormManager(Me.components)
        Me._Form1_UltraFormManager_Dock_Area_Left = New Infragistics.Win.UltraWinForm.UltraFormDockArea
        Me._Form1_UltraFormManager_Dock_Area_Right = New Infragistics.Win.UltraWinForm.UltraFormDockArea
        Me._Form1_UltraFormManager_Dock_Area_Top = New Infragistics.Win.UltraWinForm.UltraFormDockArea
        Me._Form1_UltraFormManager_Dock_Area_Bottom = New Infragistics.Win.UltraWinForm.UltraFormDockArea
        Me.MainPanel = New Infragistics.Win.Misc.UltraPanel
        Me.PanelCenter = New Infragistics.Win.Misc.UltraPanel
        Me.UltraFunnelChart1 = New Infragistics.Win.DataVisualization.UltraFunnelChart
        Me.SplitterRight = New Infragistics.Win.Misc.UltraSplitter
        Me.PanelRight = New Infragistics.Win.Misc.UltraPanel
        Me.SplitterTop = New Infragistics.Win.Misc.UltraSplitter
        Me.PanelTop = New Infragistics.Win.Misc.UltraPanel
        Me.sampleInfo = New Infragistics.Extension.SampleInfoControl
        Me.tableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.lblUseBezierCurve = New Infragistics.Win.Misc.UltraLabel
        Me.cbUseBezierCurve = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.lblUpperBezierControlPointX = New Infragistics.Win.Misc.UltraLabel
        Me.lblUpperBezierControlPointY = New Infragistics.Win.Misc.UltraLabel
        Me.lblLowerBezierControlPointX = New Infragistics.Win.Misc.UltraLabel
        Me.lblLowerBezierControlPointY = New Infragistics.Win.Misc.UltraLabel
        Me.slider1X = New Infragistics.Win.UltraWinEditors.UltraTrackBar
        Me.slider1Y = New Infragistics.Win.UltraWinEditors.UltraTrackBar
        Me.slider2X = New Infragistics.Win.UltraWinEditors.UltraTrackBar
        Me.slider2Y = New Infragistics.Win.UltraWinEditors.UltraTrackBar
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainPanel.ClientArea.SuspendLayout()
        Me.MainPanel.SuspendLayout()
        Me.PanelCenter.ClientArea.SuspendLayout()
        Me.PanelCenter.SuspendLayout()
        CType(Me.UltraFunnelChart1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelRight.ClientArea.SuspendLayout()
        Me.PanelRight.SuspendLayout()
        Me.PanelTop.ClientArea.SuspendLayout()
        Me.PanelTop.SuspendLayout()
        Me.tableLayoutPanel1.SuspendLayout()
        CType(Me.cbUseBezierCurve, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slider1X, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slider1Y, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slider2X, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slider2Y, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraFormManager1
        '
        Me.UltraFormManager1.Form = Me
        Me.UltraFormManager1.FormStyleSettings.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.RoundedFixedSizeThinBorderCaption
        Me.UltraFormManager1.FormStyleSettings.Style = Infragistics.Win.UltraWinForm.UltraFormStyle.PresentationX
        Me.UltraFormManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        '_Form1_UltraFormManager_Dock_Area_Left
        '
        Me._Form1_UltraFormManager_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form1_UltraFormManager_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Form1_UltraFormManager_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Left
        Me._Form1_UltraFormManager_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form1_UltraFormManager_Dock_Area_Left.FormManager = Me.UltraFormManager1
        Me._Form1_UltraFormManager_Dock_Area_Left.InitialResizeAreaExtent = 1
        resources.ApplyResources(Me._Form1_UltraFormManager_Dock_Area_Left, "_Form1_UltraFormManager_Dock_Area_Left")
        Me._Form1_UltraFormManager_Dock_Area_Left.Name = "_Form1_UltraFormManager_Dock_Area_Left"
        '
        '_Form1_UltraFormManager_Dock_Area_Right
        '
        Me._Form1_UltraFormManager_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form1_UltraFormManager_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Form1_UltraFormManager_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Right
        Me._Form1_UltraFormManager_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form1_UltraFormManager_Dock_Area_Right.FormManager = Me.UltraFormManager1
        Me._Form1_UltraFormManager_Dock_Area_Right.InitialResizeAreaExtent = 1
        resources.ApplyResources(Me._Form1_UltraFormManager_Dock_Area_Right, "_Form1_UltraFormManager_Dock_Area_Right")
        Me._Form1_UltraFormManager_Dock_Area_Right.Name = "_Form1_UltraFormManager_Dock_Area_Right"
        '
        '_Form1_UltraFormManager_Dock_Area_Top
        '
        Me._Form1_UltraFormManager_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form1_UltraFormManager_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Form1_UltraFormManager_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Top
        Me._Form1_UltraFormManager_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form1_UltraFormManager_Dock_Area_Top.FormManager = Me.UltraFormManager1
        resources.ApplyResources(Me._Form1_UltraFormManager_Dock_Area_Top, "_Form1_UltraFormManager_Dock_Area_Top")
        Me._Form1_UltraFormManager_Dock_Area_Top.Name = "_Form1_UltraFormManager_Dock_Area_Top"
        '
        '_Form1_UltraFormManager_Dock_Area_Bottom
        '
        Me._Form1_UltraFormManager_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form1_UltraFormManager_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Form1_UltraFormManager_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Bottom
        Me._Form1_UltraFormManager_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form1_UltraFormManager_Dock_Area_Bottom.FormManager = Me.UltraFormManager1
        Me._Form1_UltraFormManager_Dock_Area_Bottom.InitialResizeAreaExtent = 1
        resources.ApplyResources(Me._Form1_UltraFormManager_Dock_Area_Bottom, "_Form1_UltraFormManager_Dock_Area_Bottom")
        Me._Form1_UltraFormManager_Dock_Area_Bottom.Name = "_Form1_UltraFormManager_Dock_Area_Bottom"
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
        'PanelCenter
        '
        Me.PanelCenter.ClientArea.Controls.Add(Me.UltraFunnelChart1)
        resources.ApplyResources(Me.PanelCenter, "PanelCenter")
        Me.PanelCenter.Name = "PanelCenter"
        '
        'UltraFunnelChart1
        '
        resources.ApplyResources(Me.UltraFunnelChart1, "UltraFunnelChart1")
        Me.UltraFunnelChart1.BackColor = System.Drawing.Color.White
        Me.UltraFunnelChart1.FontSize = 12
        Me.UltraFunnelChart1.LowerBezierControlPoint = New Infragistics.Win.DataVisualization.Point(0.5R, 1.0R)
        Me.UltraFunnelChart1.Name = "UltraFunnelChart1"
        Me.UltraFunnelChart1.UpperBezierControlPoint = New Infragistics.Win.DataVisualization.Point(0.5R, 0.0R)
        '
        'SplitterRight
        '
        Me.SplitterRight.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.SplitterRight, "SplitterRight")
        Me.SplitterRight.Name = "SplitterRight"
        Me.SplitterRight.RestoreExtent = 240
        '
        'PanelRight
        '
        Me.PanelRight.ClientArea.Controls.Add(Me.tableLayoutPanel1)
        resources.ApplyResources(Me.PanelRight, "PanelRight")
        Me.PanelRight.Name = "PanelRight"
        '
        'SplitterTop
        '
        Me.SplitterTop.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.SplitterTop, "SplitterTop")
        Me.SplitterTop.Name = "SplitterTop"
        Me.SplitterTop.RestoreExtent = 80
        '
        'PanelTop
        '
        Me.PanelTop.ClientArea.Controls.Add(Me.sampleInfo)
        resources.ApplyResources(Me.PanelTop, "PanelTop")
        Me.PanelTop.Name = "PanelTop"
        '
        'sampleInfo
        '
        Me.sampleInfo.BackColor = System.Drawing.Color.White
        Me.sampleInfo.CodeViewerFilePathCS = Nothing
        Me.sampleInfo.CodeViewerFilePathVB = Nothing
        resources.ApplyResources(Me.sampleInfo, "sampleInfo")
        Me.sampleInfo.Name = "sampleInfo"
        Me.sampleInfo.SampleCodeCSharp = Nothing
        Me.sampleInfo.SampleCodeVBasic = ""
        Me.sampleInfo.SampleDescription = ""
        Me.sampleInfo.SampleTitle = "Code Sample Viewer"
        '
        'tableLayoutPanel1
        '
        Me.tableLayoutPanel1.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.tableLayoutPanel1, "tableLayoutPanel1")
        Me.tableLayoutPanel1.Controls.Add(Me.lblUseBezierCurve, 1, 1)
        Me.tableLayoutPanel1.Controls.Add(Me.cbUseBezierCurve, 3, 1)
        Me.tableLayoutPanel1.Controls.Add(Me.lblUpperBezierControlPointX, 1, 3)
        Me.tableLayoutPanel1.Controls.Add(Me.lblUpperBezierControlPointY, 1, 5)
        Me.tableLayoutPanel1.Controls.Add(Me.lblLowerBezierControlPointX, 1, 7)
        Me.tableLayoutPanel1.Controls.Add(Me.lblLowerBezierControlPointY, 1, 9)
        Me.tableLayoutPanel1.Controls.Add(Me.slider1X, 3, 3)
        Me.tableLayoutPanel1.Controls.Add(Me.slider1Y, 3, 5)
        Me.tableLayoutPanel1.Controls.Add(Me.slider2X, 3, 7)
        Me.tableLayoutPanel1.Controls.Add(Me.slider2Y, 3, 9)
        Me.tableLayoutPanel1.Name = "tableLayoutPanel1"
        '
        'lblUseBezierCurve
        '
        resources.ApplyResources(Me.lblUseBezierCurve, "lblUseBezierCurve")
        Me.lblUseBezierCurve.Name = "lblUseBezierCurve"
        '
        'cbUseBezierCurve
        '
        resources.ApplyResources(Me.cbUseBezierCurve, "cbUseBezierCurve")
        Me.cbUseBezierCurve.Checked = True
        Me.cbUseBezierCurve.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbUseBezierCurve.Name = "cbUseBezierCurve"
        '
        'lblUpperBezierControlPointX
        '
        resources.ApplyResources(Me.lblUpperBezierControlPointX, "lblUpperBezierControlPointX")
        Me.lblUpperBezierControlPointX.Name = "lblUpperBezierControlPointX"
        '
        'lblUpperBezierControlPointY
        '
        resources.ApplyResources(Me.lblUpperBezierControlPointY, "lblUpperBezierControlPointY")
        Me.lblUpperBezierControlPointY.Name = "lblUpperBezierControlPointY"
        '
        'lblLowerBezierControlPointX
        '
        resources.ApplyResources(Me.lblLowerBezierControlPointX, "lblLowerBezierControlPointX")
        Me.lblLowerBezierControlPointX.Name = "lblLowerBezierControlPointX"
        '
        'lblLowerBezierControlPointY
        '
        resources.ApplyResources(Me.lblLowerBezierControlPointY, "lblLowerBezierControlPointY")
        Me.lblLowerBezierControlPointY.Name = "lblLowerBezierControlPointY"
        '
        'slider1X
        '
        resources.ApplyResources(Me.slider1X, "slider1X")
        Me.slider1X.Name = "slider1X"
        Me.slider1X.Value = 5
        Me.slider1X.ValueObject = CType(5, Object)
        Me.slider1X.ViewStyle = Infragistics.Win.UltraWinEditors.TrackBarViewStyle.WindowsXP
        '
        'slider1Y
        '
        resources.ApplyResources(Me.slider1Y, "slider1Y")
        Me.slider1Y.Name = "slider1Y"
        Me.slider1Y.Value = 5
        Me.slider1Y.ValueObject = CType(5, Object)
        Me.slider1Y.ViewStyle = Infragistics.Win.UltraWinEditors.TrackBarViewStyle.WindowsXP
        '
        'slider2X
        '
        resources.ApplyResources(Me.slider2X, "slider2X")
        Me.slider2X.Name = "slider2X"
        Me.slider2X.Value = 5
        Me.slider2X.ValueObject = CType(5, Object)
        Me.slider2X.ViewStyle = Infragistics.Win.UltraWinEditors.TrackBarViewStyle.WindowsXP
        '
        'slider2Y
        '
        resources.ApplyResources(Me.slider2Y, "slider2Y")
        Me.slider2Y.Name = "slider2Y"
        Me.slider2Y.Value = 5
        Me.slider2Y.ValueObject = CType(5, Object)
        Me.slider2Y.ViewStyle = Infragistics.Win.UltraWinEditors.TrackBarViewStyle.WindowsXP
        '
        'SampleForm
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.Controls.Add(Me.MainPanel)
        Me.Controls.Add(Me._Form1_UltraFormManager_Dock_Area_Left)
        Me.Controls.Add(Me._Form1_UltraFormManager_Dock_Area_Right)
        Me.Controls.Add(Me._Form1_UltraFormManager_Dock_Area_Top)
        Me.Controls.Add(Me._Form1_UltraFormManager_Dock_Area_Bottom)
        Me.Name = "SampleForm"
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainPanel.ClientArea.ResumeLayout(False)
        Me.MainPanel.ResumeLayout(False)
        Me.PanelCenter.ClientArea.ResumeLayout(False)
        Me.PanelCenter.ResumeLayout(False)
        CType(Me.UltraFunnelChart1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelRight.ClientArea.ResumeLayout(False)
        Me.PanelRight.ResumeLayout(False)
        Me.PanelTop.ClientArea.ResumeLayout(False)
        Me.PanelTop.ResumeLayout(False)
        Me.tableLayoutPanel1.ResumeLayout(False)
        Me.tableLayoutPanel1.PerformLayout()
        CType(Me.cbUseBezierCurve, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slider1X, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slider1Y, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slider2X, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slider2Y, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraFormManager1 As Infragistics.Win.UltraWinForm.UltraFormManager
    Friend WithEvents _Form1_UltraFormManager_Dock_Area_Left As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _Form1_UltraFormManager_Dock_Area_Right As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _Form1_UltraFormManager_Dock_Area_Top As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _Form1_UltraFormManager_Dock_Area_Bottom As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents MainPanel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents SplitterTop As Infragistics.Win.Misc.UltraSplitter
    Friend WithEvents PanelTop As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents SplitterRight As Infragistics.Win.Misc.UltraSplitter
    Friend WithEvents PanelRight As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents PanelCenter As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents sampleInfo As Infragistics.Extension.SampleInfoControl
    Friend WithEvents UltraFunnelChart1 As Infragistics.Win.DataVisualization.UltraFunnelChart
    Private WithEvents tableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Private WithEvents lblUseBezierCurve As Infragistics.Win.Misc.UltraLabel
    Private WithEvents cbUseBezierCurve As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Private WithEvents lblUpperBezierControlPointX As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblUpperBezierControlPointY As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblLowerBezierControlPointX As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblLowerBezierControlPointY As Infragistics.Win.Misc.UltraLabel
    Private WithEvents slider1X As Infragistics.Win.UltraWinEditors.UltraTrackBar
    Private WithEvents slider1Y As Infragistics.Win.UltraWinEditors.UltraTrackBar
    Private WithEvents slider2X As Infragistics.Win.UltraWinEditors.UltraTrackBar
    Private WithEvents slider2Y As Infragistics.Win.UltraWinEditors.UltraTrackBar

End Class
