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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SampleForm))
        Me.UltraFormManager1 = New Infragistics.Win.UltraWinForm.UltraFormManager(Me.components)
        Me._Form1_UltraFormManager_Dock_Area_Left = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._Form1_UltraFormManager_Dock_Area_Right = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._Form1_UltraFormManager_Dock_Area_Top = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._Form1_UltraFormManager_Dock_Area_Bottom = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me.MainPanel = New Infragistics.Win.Misc.UltraPanel()
        Me.PanelCenter = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraCategoryChart1 = New Infragistics.Win.DataVisualization.UltraCategoryChart()
        Me.SplitterRight = New Infragistics.Win.Misc.UltraSplitter()
        Me.PanelRight = New Infragistics.Win.Misc.UltraPanel()
        Me.tableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.blbYAxisLabelsShow = New Infragistics.Win.Misc.UltraLabel()
        Me.lblPlotColumnSeries = New Infragistics.Win.Misc.UltraLabel()
        Me.lblYAxis = New Infragistics.Win.Misc.UltraLabel()
        Me.chkYAxisShow = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.utbYAxisFontSize = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
        Me.utbYAxisRotation = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
        Me.lblYAxisRotation = New Infragistics.Win.Misc.UltraLabel()
        Me.lblYAxisMargin = New Infragistics.Win.Misc.UltraLabel()
        Me.utbYAxisMargin = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
        Me.lblYAxisColor = New Infragistics.Win.Misc.UltraLabel()
        Me.lblXAxis = New Infragistics.Win.Misc.UltraLabel()
        Me.utbXAxisMargin = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
        Me.utbXAxisFontSize = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
        Me.utbXAxisRotation = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
        Me.chkXAxisShow = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.lblXAxisShow = New Infragistics.Win.Misc.UltraLabel()
        Me.lblXAxisRotation = New Infragistics.Win.Misc.UltraLabel()
        Me.lblXAxisFontSize = New Infragistics.Win.Misc.UltraLabel()
        Me.lblXAxisMargin = New Infragistics.Win.Misc.UltraLabel()
        Me.lblXAxisColor = New Infragistics.Win.Misc.UltraLabel()
        Me.ucpYAxisColor = New Infragistics.Win.UltraWinEditors.UltraColorPicker()
        Me.ucpXAxisColor = New Infragistics.Win.UltraWinEditors.UltraColorPicker()
        Me.SplitterTop = New Infragistics.Win.Misc.UltraSplitter()
        Me.PanelTop = New Infragistics.Win.Misc.UltraPanel()
        Me.sampleInfo = New Infragistics.Extension.SampleInfoControl()
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainPanel.ClientArea.SuspendLayout()
        Me.MainPanel.SuspendLayout()
        Me.PanelCenter.ClientArea.SuspendLayout()
        Me.PanelCenter.SuspendLayout()
        CType(Me.UltraCategoryChart1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelRight.ClientArea.SuspendLayout()
        Me.PanelRight.SuspendLayout()
        Me.tableLayoutPanel1.SuspendLayout()
        CType(Me.chkYAxisShow, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.utbYAxisFontSize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.utbYAxisRotation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.utbYAxisMargin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.utbXAxisMargin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.utbXAxisFontSize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.utbXAxisRotation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkXAxisShow, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ucpYAxisColor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ucpXAxisColor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelTop.ClientArea.SuspendLayout()
        Me.PanelTop.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraFormManager1
        '
        Me.UltraFormManager1.Form = Me
        Me.UltraFormManager1.FormStyleSettings.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.TitleBar
        Me.UltraFormManager1.FormStyleSettings.Style = Infragistics.Win.UltraWinForm.UltraFormStyle.Mac
        Me.UltraFormManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        '_Form1_UltraFormManager_Dock_Area_Left
        '
        Me._Form1_UltraFormManager_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.[Grouping]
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
        Me._Form1_UltraFormManager_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.[Grouping]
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
        Me._Form1_UltraFormManager_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.[Grouping]
        Me._Form1_UltraFormManager_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Form1_UltraFormManager_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Top
        Me._Form1_UltraFormManager_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form1_UltraFormManager_Dock_Area_Top.FormManager = Me.UltraFormManager1
        resources.ApplyResources(Me._Form1_UltraFormManager_Dock_Area_Top, "_Form1_UltraFormManager_Dock_Area_Top")
        Me._Form1_UltraFormManager_Dock_Area_Top.Name = "_Form1_UltraFormManager_Dock_Area_Top"
        '
        '_Form1_UltraFormManager_Dock_Area_Bottom
        '
        Me._Form1_UltraFormManager_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.[Grouping]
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
        '
        'PanelCenter.ClientArea
        '
        Me.PanelCenter.ClientArea.Controls.Add(Me.UltraCategoryChart1)
        resources.ApplyResources(Me.PanelCenter, "PanelCenter")
        Me.PanelCenter.Name = "PanelCenter"
        '
        'UltraCategoryChart1
        '
        resources.ApplyResources(Me.UltraCategoryChart1, "UltraCategoryChart1")
        Me.UltraCategoryChart1.BackColor = System.Drawing.Color.White
        Me.UltraCategoryChart1.ChartType = Infragistics.Win.DataVisualization.CategoryChartType.Column
        Me.UltraCategoryChart1.Name = "UltraCategoryChart1"
        Me.UltraCategoryChart1.XAxisLabelFontSize = 12.0R
        Me.UltraCategoryChart1.YAxisLabelFontSize = 12.0R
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
        Me.tableLayoutPanel1.Controls.Add(Me.blbYAxisLabelsShow, 1, 1)
        Me.tableLayoutPanel1.Controls.Add(Me.lblPlotColumnSeries, 1, 3)
        Me.tableLayoutPanel1.Controls.Add(Me.lblYAxis, 1, 0)
        Me.tableLayoutPanel1.Controls.Add(Me.chkYAxisShow, 3, 1)
        Me.tableLayoutPanel1.Controls.Add(Me.utbYAxisFontSize, 3, 3)
        Me.tableLayoutPanel1.Controls.Add(Me.utbYAxisRotation, 3, 2)
        Me.tableLayoutPanel1.Controls.Add(Me.lblYAxisRotation, 1, 2)
        Me.tableLayoutPanel1.Controls.Add(Me.lblYAxisMargin, 1, 4)
        Me.tableLayoutPanel1.Controls.Add(Me.utbYAxisMargin, 3, 4)
        Me.tableLayoutPanel1.Controls.Add(Me.lblYAxisColor, 1, 6)
        Me.tableLayoutPanel1.Controls.Add(Me.lblXAxis, 1, 12)
        Me.tableLayoutPanel1.Controls.Add(Me.utbXAxisMargin, 3, 17)
        Me.tableLayoutPanel1.Controls.Add(Me.utbXAxisFontSize, 3, 16)
        Me.tableLayoutPanel1.Controls.Add(Me.utbXAxisRotation, 3, 15)
        Me.tableLayoutPanel1.Controls.Add(Me.chkXAxisShow, 3, 14)
        Me.tableLayoutPanel1.Controls.Add(Me.lblXAxisShow, 1, 14)
        Me.tableLayoutPanel1.Controls.Add(Me.lblXAxisRotation, 1, 15)
        Me.tableLayoutPanel1.Controls.Add(Me.lblXAxisFontSize, 1, 16)
        Me.tableLayoutPanel1.Controls.Add(Me.lblXAxisMargin, 1, 17)
        Me.tableLayoutPanel1.Controls.Add(Me.lblXAxisColor, 1, 18)
        Me.tableLayoutPanel1.Controls.Add(Me.ucpYAxisColor, 3, 6)
        Me.tableLayoutPanel1.Controls.Add(Me.ucpXAxisColor, 3, 18)
        Me.tableLayoutPanel1.Name = "tableLayoutPanel1"
        '
        'blbYAxisLabelsShow
        '
        resources.ApplyResources(Me.blbYAxisLabelsShow, "blbYAxisLabelsShow")
        Me.blbYAxisLabelsShow.Name = "blbYAxisLabelsShow"
        '
        'lblPlotColumnSeries
        '
        resources.ApplyResources(Me.lblPlotColumnSeries, "lblPlotColumnSeries")
        Me.lblPlotColumnSeries.Name = "lblPlotColumnSeries"
        '
        'lblYAxis
        '
        resources.ApplyResources(Me.lblYAxis, "lblYAxis")
        Appearance1.FontData.BoldAsString = resources.GetString("resource.BoldAsString")
        Appearance1.FontData.SizeInPoints = CType(resources.GetObject("resource.SizeInPoints"), Single)
        Me.lblYAxis.Appearance = Appearance1
        Me.lblYAxis.Name = "lblYAxis"
        '
        'chkYAxisShow
        '
        resources.ApplyResources(Appearance2, "Appearance2")
        Me.chkYAxisShow.Appearance = Appearance2
        resources.ApplyResources(Me.chkYAxisShow, "chkYAxisShow")
        Me.chkYAxisShow.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkYAxisShow.Checked = True
        Me.chkYAxisShow.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkYAxisShow.Name = "chkYAxisShow"
        '
        'utbYAxisFontSize
        '
        resources.ApplyResources(Me.utbYAxisFontSize, "utbYAxisFontSize")
        Me.utbYAxisFontSize.MaxValue = 55
        Me.utbYAxisFontSize.Name = "utbYAxisFontSize"
        Me.utbYAxisFontSize.Padding = New System.Drawing.Size(1, 2)
        Me.utbYAxisFontSize.Value = 12
        Me.utbYAxisFontSize.ValueObject = 12
        '
        'utbYAxisRotation
        '
        resources.ApplyResources(Me.utbYAxisRotation, "utbYAxisRotation")
        Me.utbYAxisRotation.MaxValue = 180
        Me.utbYAxisRotation.MinValue = -180
        Me.utbYAxisRotation.Name = "utbYAxisRotation"
        Me.utbYAxisRotation.Padding = New System.Drawing.Size(1, 2)
        '
        'lblYAxisRotation
        '
        resources.ApplyResources(Me.lblYAxisRotation, "lblYAxisRotation")
        Me.lblYAxisRotation.Name = "lblYAxisRotation"
        '
        'lblYAxisMargin
        '
        resources.ApplyResources(Me.lblYAxisMargin, "lblYAxisMargin")
        Me.lblYAxisMargin.Name = "lblYAxisMargin"
        '
        'utbYAxisMargin
        '
        resources.ApplyResources(Me.utbYAxisMargin, "utbYAxisMargin")
        Me.utbYAxisMargin.MaxValue = 100
        Me.utbYAxisMargin.Name = "utbYAxisMargin"
        Me.utbYAxisMargin.Padding = New System.Drawing.Size(1, 2)
        '
        'lblYAxisColor
        '
        resources.ApplyResources(Me.lblYAxisColor, "lblYAxisColor")
        Me.lblYAxisColor.Name = "lblYAxisColor"
        '
        'lblXAxis
        '
        resources.ApplyResources(Me.lblXAxis, "lblXAxis")
        Appearance3.FontData.BoldAsString = resources.GetString("resource.BoldAsString1")
        Appearance3.FontData.SizeInPoints = CType(resources.GetObject("resource.SizeInPoints1"), Single)
        Me.lblXAxis.Appearance = Appearance3
        Me.lblXAxis.Name = "lblXAxis"
        '
        'utbXAxisMargin
        '
        resources.ApplyResources(Me.utbXAxisMargin, "utbXAxisMargin")
        Me.utbXAxisMargin.MaxValue = 100
        Me.utbXAxisMargin.Name = "utbXAxisMargin"
        Me.utbXAxisMargin.Padding = New System.Drawing.Size(1, 2)
        '
        'utbXAxisFontSize
        '
        resources.ApplyResources(Me.utbXAxisFontSize, "utbXAxisFontSize")
        Me.utbXAxisFontSize.MaxValue = 55
        Me.utbXAxisFontSize.Name = "utbXAxisFontSize"
        Me.utbXAxisFontSize.Padding = New System.Drawing.Size(1, 2)
        Me.utbXAxisFontSize.Value = 12
        Me.utbXAxisFontSize.ValueObject = 12
        '
        'utbXAxisRotation
        '
        resources.ApplyResources(Me.utbXAxisRotation, "utbXAxisRotation")
        Me.utbXAxisRotation.MaxValue = 180
        Me.utbXAxisRotation.MinValue = -180
        Me.utbXAxisRotation.Name = "utbXAxisRotation"
        Me.utbXAxisRotation.Padding = New System.Drawing.Size(1, 2)
        '
        'chkXAxisShow
        '
        resources.ApplyResources(Appearance4, "Appearance4")
        Me.chkXAxisShow.Appearance = Appearance4
        resources.ApplyResources(Me.chkXAxisShow, "chkXAxisShow")
        Me.chkXAxisShow.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkXAxisShow.Checked = True
        Me.chkXAxisShow.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkXAxisShow.Name = "chkXAxisShow"
        '
        'lblXAxisShow
        '
        resources.ApplyResources(Me.lblXAxisShow, "lblXAxisShow")
        Me.lblXAxisShow.Name = "lblXAxisShow"
        '
        'lblXAxisRotation
        '
        resources.ApplyResources(Me.lblXAxisRotation, "lblXAxisRotation")
        Me.lblXAxisRotation.Name = "lblXAxisRotation"
        '
        'lblXAxisFontSize
        '
        resources.ApplyResources(Me.lblXAxisFontSize, "lblXAxisFontSize")
        Me.lblXAxisFontSize.Name = "lblXAxisFontSize"
        '
        'lblXAxisMargin
        '
        resources.ApplyResources(Me.lblXAxisMargin, "lblXAxisMargin")
        Me.lblXAxisMargin.Name = "lblXAxisMargin"
        '
        'lblXAxisColor
        '
        resources.ApplyResources(Me.lblXAxisColor, "lblXAxisColor")
        Me.lblXAxisColor.Name = "lblXAxisColor"
        '
        'ucpYAxisColor
        '
        Me.ucpYAxisColor.Color = System.Drawing.Color.Black
        resources.ApplyResources(Me.ucpYAxisColor, "ucpYAxisColor")
        Me.ucpYAxisColor.Name = "ucpYAxisColor"
        '
        'ucpXAxisColor
        '
        Me.ucpXAxisColor.Color = System.Drawing.Color.Black
        resources.ApplyResources(Me.ucpXAxisColor, "ucpXAxisColor")
        Me.ucpXAxisColor.Name = "ucpXAxisColor"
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
        CType(Me.UltraCategoryChart1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelRight.ClientArea.ResumeLayout(False)
        Me.PanelRight.ResumeLayout(False)
        Me.tableLayoutPanel1.ResumeLayout(False)
        Me.tableLayoutPanel1.PerformLayout()
        CType(Me.chkYAxisShow, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.utbYAxisFontSize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.utbYAxisRotation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.utbYAxisMargin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.utbXAxisMargin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.utbXAxisFontSize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.utbXAxisRotation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkXAxisShow, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucpYAxisColor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucpXAxisColor, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents UltraCategoryChart1 As Infragistics.Win.DataVisualization.UltraCategoryChart
    Private WithEvents tableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Private WithEvents blbYAxisLabelsShow As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblPlotColumnSeries As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblYAxis As Infragistics.Win.Misc.UltraLabel
    Private WithEvents chkYAxisShow As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Private WithEvents utbYAxisFontSize As Infragistics.Win.UltraWinEditors.UltraTrackBar
    Private WithEvents utbYAxisRotation As Infragistics.Win.UltraWinEditors.UltraTrackBar
    Private WithEvents lblYAxisRotation As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblYAxisMargin As Infragistics.Win.Misc.UltraLabel
    Private WithEvents utbYAxisMargin As Infragistics.Win.UltraWinEditors.UltraTrackBar
    Private WithEvents lblYAxisColor As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblXAxis As Infragistics.Win.Misc.UltraLabel
    Private WithEvents utbXAxisMargin As Infragistics.Win.UltraWinEditors.UltraTrackBar
    Private WithEvents utbXAxisFontSize As Infragistics.Win.UltraWinEditors.UltraTrackBar
    Private WithEvents utbXAxisRotation As Infragistics.Win.UltraWinEditors.UltraTrackBar
    Private WithEvents chkXAxisShow As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Private WithEvents lblXAxisShow As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblXAxisRotation As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblXAxisFontSize As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblXAxisMargin As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblXAxisColor As Infragistics.Win.Misc.UltraLabel
    Private WithEvents ucpYAxisColor As Infragistics.Win.UltraWinEditors.UltraColorPicker
    Private WithEvents ucpXAxisColor As Infragistics.Win.UltraWinEditors.UltraColorPicker
End Class
