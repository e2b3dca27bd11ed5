<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SamplesForm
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SamplesForm))
        Me.UltraFormManager1 = New Infragistics.Win.UltraWinForm.UltraFormManager(Me.components)
        Me._Form1_UltraFormManager_Dock_Area_Left = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._Form1_UltraFormManager_Dock_Area_Right = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._Form1_UltraFormManager_Dock_Area_Top = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._Form1_UltraFormManager_Dock_Area_Bottom = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me.MainPanel = New Infragistics.Win.Misc.UltraPanel()
        Me.PanelCenter = New Infragistics.Win.Misc.UltraPanel()
        Me.SplitterRight = New Infragistics.Win.Misc.UltraSplitter()
        Me.PanelRight = New Infragistics.Win.Misc.UltraPanel()
        Me.tableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.chkVerticalCrosshairVisibility = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.chkHorizontalCrosshairVisibility = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.lblVerticalCrosshairVisibility = New Infragistics.Win.Misc.UltraLabel()
        Me.lblHorizontalCrosshairVisibility = New Infragistics.Win.Misc.UltraLabel()
        Me.lblTransitionDuration = New Infragistics.Win.Misc.UltraLabel()
        Me.chkUseInterpolation = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.utbTransitionDuration = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
        Me.chkPlotColumnSeries = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.lblUseInterpolation = New Infragistics.Win.Misc.UltraLabel()
        Me.lblPlotColumnSeries = New Infragistics.Win.Misc.UltraLabel()
        Me.SplitterTop = New Infragistics.Win.Misc.UltraSplitter()
        Me.PanelTop = New Infragistics.Win.Misc.UltraPanel()
        Me.sampleInfo = New Infragistics.Extension.SampleInfoControl()
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainPanel.ClientArea.SuspendLayout()
        Me.MainPanel.SuspendLayout()
        Me.PanelCenter.SuspendLayout()
        Me.PanelRight.ClientArea.SuspendLayout()
        Me.PanelRight.SuspendLayout()
        Me.tableLayoutPanel1.SuspendLayout()
        CType(Me.chkVerticalCrosshairVisibility, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkHorizontalCrosshairVisibility, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkUseInterpolation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.utbTransitionDuration, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPlotColumnSeries, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelTop.ClientArea.SuspendLayout()
        Me.PanelTop.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraFormManager1
        '
        Me.UltraFormManager1.Form = Me
        Me.UltraFormManager1.FormStyleSettings.FormDisplayStyle = CType(4, Infragistics.Win.UltraWinToolbars.FormDisplayStyle)
        Me.UltraFormManager1.FormStyleSettings.Style = CType(9, Infragistics.Win.UltraWinForm.UltraFormStyle)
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
        resources.ApplyResources(Me.PanelCenter, "PanelCenter")
        Me.PanelCenter.Name = "PanelCenter"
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
        '
        'PanelRight.ClientArea
        '
        Me.PanelRight.ClientArea.Controls.Add(Me.tableLayoutPanel1)
        resources.ApplyResources(Me.PanelRight, "PanelRight")
        Me.PanelRight.Name = "PanelRight"
        '
        'tableLayoutPanel1
        '
        Me.tableLayoutPanel1.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.tableLayoutPanel1, "tableLayoutPanel1")
        Me.tableLayoutPanel1.Controls.Add(Me.chkVerticalCrosshairVisibility, 3, 9)
        Me.tableLayoutPanel1.Controls.Add(Me.chkHorizontalCrosshairVisibility, 3, 7)
        Me.tableLayoutPanel1.Controls.Add(Me.lblVerticalCrosshairVisibility, 1, 9)
        Me.tableLayoutPanel1.Controls.Add(Me.lblHorizontalCrosshairVisibility, 1, 7)
        Me.tableLayoutPanel1.Controls.Add(Me.lblTransitionDuration, 1, 1)
        Me.tableLayoutPanel1.Controls.Add(Me.chkUseInterpolation, 3, 5)
        Me.tableLayoutPanel1.Controls.Add(Me.utbTransitionDuration, 3, 1)
        Me.tableLayoutPanel1.Controls.Add(Me.chkPlotColumnSeries, 3, 3)
        Me.tableLayoutPanel1.Controls.Add(Me.lblUseInterpolation, 1, 5)
        Me.tableLayoutPanel1.Controls.Add(Me.lblPlotColumnSeries, 1, 3)
        Me.tableLayoutPanel1.Name = "tableLayoutPanel1"
        '
        'chkVerticalCrosshairVisibility
        '
        resources.ApplyResources(Appearance1, "Appearance1")
        Me.chkVerticalCrosshairVisibility.Appearance = Appearance1
        resources.ApplyResources(Me.chkVerticalCrosshairVisibility, "chkVerticalCrosshairVisibility")
        Me.chkVerticalCrosshairVisibility.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkVerticalCrosshairVisibility.Checked = True
        Me.chkVerticalCrosshairVisibility.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkVerticalCrosshairVisibility.Name = "chkVerticalCrosshairVisibility"
        '
        'chkHorizontalCrosshairVisibility
        '
        resources.ApplyResources(Appearance2, "Appearance2")
        Me.chkHorizontalCrosshairVisibility.Appearance = Appearance2
        resources.ApplyResources(Me.chkHorizontalCrosshairVisibility, "chkHorizontalCrosshairVisibility")
        Me.chkHorizontalCrosshairVisibility.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkHorizontalCrosshairVisibility.Checked = True
        Me.chkHorizontalCrosshairVisibility.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkHorizontalCrosshairVisibility.Name = "chkHorizontalCrosshairVisibility"
        '
        'lblVerticalCrosshairVisibility
        '
        resources.ApplyResources(Me.lblVerticalCrosshairVisibility, "lblVerticalCrosshairVisibility")
        resources.ApplyResources(Appearance3, "Appearance3")
        Me.lblVerticalCrosshairVisibility.Appearance = Appearance3
        Me.lblVerticalCrosshairVisibility.Name = "lblVerticalCrosshairVisibility"
        '
        'lblHorizontalCrosshairVisibility
        '
        resources.ApplyResources(Me.lblHorizontalCrosshairVisibility, "lblHorizontalCrosshairVisibility")
        resources.ApplyResources(Appearance4, "Appearance4")
        Me.lblHorizontalCrosshairVisibility.Appearance = Appearance4
        Me.lblHorizontalCrosshairVisibility.Name = "lblHorizontalCrosshairVisibility"
        '
        'lblTransitionDuration
        '
        resources.ApplyResources(Me.lblTransitionDuration, "lblTransitionDuration")
        resources.ApplyResources(Appearance5, "Appearance5")
        Me.lblTransitionDuration.Appearance = Appearance5
        Me.lblTransitionDuration.Name = "lblTransitionDuration"
        '
        'chkUseInterpolation
        '
        resources.ApplyResources(Appearance6, "Appearance6")
        Me.chkUseInterpolation.Appearance = Appearance6
        resources.ApplyResources(Me.chkUseInterpolation, "chkUseInterpolation")
        Me.chkUseInterpolation.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkUseInterpolation.Name = "chkUseInterpolation"
        '
        'utbTransitionDuration
        '
        resources.ApplyResources(Me.utbTransitionDuration, "utbTransitionDuration")
        Me.utbTransitionDuration.Name = "utbTransitionDuration"
        Me.utbTransitionDuration.Padding = New System.Drawing.Size(1, 2)
        '
        'chkPlotColumnSeries
        '
        resources.ApplyResources(Appearance7, "Appearance7")
        Me.chkPlotColumnSeries.Appearance = Appearance7
        resources.ApplyResources(Me.chkPlotColumnSeries, "chkPlotColumnSeries")
        Me.chkPlotColumnSeries.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkPlotColumnSeries.Checked = True
        Me.chkPlotColumnSeries.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPlotColumnSeries.Name = "chkPlotColumnSeries"
        '
        'lblUseInterpolation
        '
        resources.ApplyResources(Me.lblUseInterpolation, "lblUseInterpolation")
        resources.ApplyResources(Appearance8, "Appearance8")
        Me.lblUseInterpolation.Appearance = Appearance8
        Me.lblUseInterpolation.Name = "lblUseInterpolation"
        '
        'lblPlotColumnSeries
        '
        resources.ApplyResources(Me.lblPlotColumnSeries, "lblPlotColumnSeries")
        resources.ApplyResources(Appearance9, "Appearance9")
        Me.lblPlotColumnSeries.Appearance = Appearance9
        Me.lblPlotColumnSeries.Name = "lblPlotColumnSeries"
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
        '
        'PanelTop.ClientArea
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
        '$this
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.Controls.Add(Me.MainPanel)
        Me.Controls.Add(Me._Form1_UltraFormManager_Dock_Area_Left)
        Me.Controls.Add(Me._Form1_UltraFormManager_Dock_Area_Right)
        Me.Controls.Add(Me._Form1_UltraFormManager_Dock_Area_Top)
        Me.Controls.Add(Me._Form1_UltraFormManager_Dock_Area_Bottom)
        Me.Name = "SamplesForm"
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainPanel.ClientArea.ResumeLayout(False)
        Me.MainPanel.ResumeLayout(False)
        Me.PanelCenter.ResumeLayout(False)
        Me.PanelRight.ClientArea.ResumeLayout(False)
        Me.PanelRight.ResumeLayout(False)
        Me.tableLayoutPanel1.ResumeLayout(False)
        Me.tableLayoutPanel1.PerformLayout()
        CType(Me.chkVerticalCrosshairVisibility, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkHorizontalCrosshairVisibility, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkUseInterpolation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.utbTransitionDuration, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPlotColumnSeries, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelTop.ClientArea.ResumeLayout(False)
        Me.PanelTop.ResumeLayout(False)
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
    Private WithEvents tableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Private WithEvents chkVerticalCrosshairVisibility As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Private WithEvents chkHorizontalCrosshairVisibility As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Private WithEvents lblVerticalCrosshairVisibility As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblHorizontalCrosshairVisibility As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblTransitionDuration As Infragistics.Win.Misc.UltraLabel
    Private WithEvents chkUseInterpolation As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Private WithEvents utbTransitionDuration As Infragistics.Win.UltraWinEditors.UltraTrackBar
    Private WithEvents chkPlotColumnSeries As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Private WithEvents lblUseInterpolation As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblPlotColumnSeries As Infragistics.Win.Misc.UltraLabel
End Class
