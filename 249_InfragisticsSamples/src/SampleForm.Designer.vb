Imports Infragistics.Win.DataVisualization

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
        Me.utbYAxisLength = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
        Me.lblYAxisColor = New Infragistics.Win.Misc.UltraLabel()
        Me.lblYAxisLength = New Infragistics.Win.Misc.UltraLabel()
        Me.lblXAxisLength = New Infragistics.Win.Misc.UltraLabel()
        Me.utbXAxisLength = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
        Me.lblXAxisTickmarks = New Infragistics.Win.Misc.UltraLabel()
        Me.lblXAxisThickness = New Infragistics.Win.Misc.UltraLabel()
        Me.utbXAxisThickness = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
        Me.lblXAxisColor = New Infragistics.Win.Misc.UltraLabel()
        Me.ucpXAxisColor = New Infragistics.Win.UltraWinEditors.UltraColorPicker()
        Me.lblYAxisTickmarks = New Infragistics.Win.Misc.UltraLabel()
        Me.lblYAxisThickness = New Infragistics.Win.Misc.UltraLabel()
        Me.utbYAxisThickness = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
        Me.ucpYAxisColor = New Infragistics.Win.UltraWinEditors.UltraColorPicker()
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
        CType(Me.utbYAxisLength, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.utbXAxisLength, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.utbXAxisThickness, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ucpXAxisColor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.utbYAxisThickness, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ucpYAxisColor, System.ComponentModel.ISupportInitialize).BeginInit()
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
        '
        'PanelCenter.ClientArea
        '
        Me.PanelCenter.ClientArea.Controls.Add(Me.UltraCategoryChart1)
        resources.ApplyResources(Me.PanelCenter, "PanelCenter")
        Me.PanelCenter.Name = "PanelCenter"
        '
        'UltraCategoryChart1
        '
        Me.UltraCategoryChart1.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.UltraCategoryChart1, "UltraCategoryChart1")
        Me.UltraCategoryChart1.Name = "UltraCategoryChart1"
        Me.UltraCategoryChart1.XAxisTickStrokeThickness = 3.0R
        Me.UltraCategoryChart1.YAxisTickLength = 5.0R
        Me.UltraCategoryChart1.YAxisTickStrokeThickness = 3.0R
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
        Me.tableLayoutPanel1.Controls.Add(Me.utbYAxisLength, 3, 10)
        Me.tableLayoutPanel1.Controls.Add(Me.lblYAxisColor, 1, 12)
        Me.tableLayoutPanel1.Controls.Add(Me.lblYAxisLength, 1, 10)
        Me.tableLayoutPanel1.Controls.Add(Me.lblXAxisLength, 1, 2)
        Me.tableLayoutPanel1.Controls.Add(Me.utbXAxisLength, 3, 2)
        Me.tableLayoutPanel1.Controls.Add(Me.lblXAxisTickmarks, 1, 1)
        Me.tableLayoutPanel1.Controls.Add(Me.lblXAxisThickness, 1, 3)
        Me.tableLayoutPanel1.Controls.Add(Me.utbXAxisThickness, 3, 3)
        Me.tableLayoutPanel1.Controls.Add(Me.lblXAxisColor, 1, 5)
        Me.tableLayoutPanel1.Controls.Add(Me.ucpXAxisColor, 3, 5)
        Me.tableLayoutPanel1.Controls.Add(Me.lblYAxisTickmarks, 1, 9)
        Me.tableLayoutPanel1.Controls.Add(Me.lblYAxisThickness, 1, 11)
        Me.tableLayoutPanel1.Controls.Add(Me.utbYAxisThickness, 3, 11)
        Me.tableLayoutPanel1.Controls.Add(Me.ucpYAxisColor, 3, 12)
        Me.tableLayoutPanel1.Name = "tableLayoutPanel1"
        '
        'utbYAxisLength
        '
        resources.ApplyResources(Me.utbYAxisLength, "utbYAxisLength")
        Me.utbYAxisLength.MaxValue = 20
        Me.utbYAxisLength.Name = "utbYAxisLength"
        Me.utbYAxisLength.Padding = New System.Drawing.Size(1, 2)
        Me.utbYAxisLength.Value = 5
        Me.utbYAxisLength.ValueObject = 5
        '
        'lblYAxisColor
        '
        resources.ApplyResources(Me.lblYAxisColor, "lblYAxisColor")
        Me.lblYAxisColor.Name = "lblYAxisColor"
        '
        'lblYAxisLength
        '
        resources.ApplyResources(Me.lblYAxisLength, "lblYAxisLength")
        Me.lblYAxisLength.Name = "lblYAxisLength"
        '
        'lblXAxisLength
        '
        resources.ApplyResources(Me.lblXAxisLength, "lblXAxisLength")
        Me.lblXAxisLength.Name = "lblXAxisLength"
        '
        'utbXAxisLength
        '
        resources.ApplyResources(Me.utbXAxisLength, "utbXAxisLength")
        Me.utbXAxisLength.MaxValue = 20
        Me.utbXAxisLength.Name = "utbXAxisLength"
        Me.utbXAxisLength.Padding = New System.Drawing.Size(1, 2)
        Me.utbXAxisLength.Value = 5
        Me.utbXAxisLength.ValueObject = 5
        '
        'lblXAxisTickmarks
        '
        resources.ApplyResources(Me.lblXAxisTickmarks, "lblXAxisTickmarks")
        Appearance1.FontData.BoldAsString = resources.GetString("resource.BoldAsString")
        Appearance1.FontData.SizeInPoints = CType(resources.GetObject("resource.SizeInPoints"), Single)
        Me.lblXAxisTickmarks.Appearance = Appearance1
        Me.lblXAxisTickmarks.Name = "lblXAxisTickmarks"
        '
        'lblXAxisThickness
        '
        resources.ApplyResources(Me.lblXAxisThickness, "lblXAxisThickness")
        Me.lblXAxisThickness.Name = "lblXAxisThickness"
        '
        'utbXAxisThickness
        '
        resources.ApplyResources(Me.utbXAxisThickness, "utbXAxisThickness")
        Me.utbXAxisThickness.MaxValue = 5
        Me.utbXAxisThickness.Name = "utbXAxisThickness"
        Me.utbXAxisThickness.Padding = New System.Drawing.Size(1, 2)
        Me.utbXAxisThickness.Value = 3
        Me.utbXAxisThickness.ValueObject = 3
        '
        'lblXAxisColor
        '
        resources.ApplyResources(Me.lblXAxisColor, "lblXAxisColor")
        Me.lblXAxisColor.Name = "lblXAxisColor"
        '
        'ucpXAxisColor
        '
        Me.ucpXAxisColor.Color = System.Drawing.Color.Black
        resources.ApplyResources(Me.ucpXAxisColor, "ucpXAxisColor")
        Me.ucpXAxisColor.Name = "ucpXAxisColor"
        '
        'lblYAxisTickmarks
        '
        resources.ApplyResources(Me.lblYAxisTickmarks, "lblYAxisTickmarks")
        Appearance2.FontData.BoldAsString = resources.GetString("resource.BoldAsString1")
        Appearance2.FontData.SizeInPoints = CType(resources.GetObject("resource.SizeInPoints1"), Single)
        Me.lblYAxisTickmarks.Appearance = Appearance2
        Me.lblYAxisTickmarks.Name = "lblYAxisTickmarks"
        '
        'lblYAxisThickness
        '
        resources.ApplyResources(Me.lblYAxisThickness, "lblYAxisThickness")
        Me.lblYAxisThickness.Name = "lblYAxisThickness"
        '
        'utbYAxisThickness
        '
        resources.ApplyResources(Me.utbYAxisThickness, "utbYAxisThickness")
        Me.utbYAxisThickness.MaxValue = 5
        Me.utbYAxisThickness.Name = "utbYAxisThickness"
        Me.utbYAxisThickness.Padding = New System.Drawing.Size(1, 2)
        Me.utbYAxisThickness.Value = 3
        Me.utbYAxisThickness.ValueObject = 3
        '
        'ucpYAxisColor
        '
        Me.ucpYAxisColor.Color = System.Drawing.Color.Black
        resources.ApplyResources(Me.ucpYAxisColor, "ucpYAxisColor")
        Me.ucpYAxisColor.Name = "ucpYAxisColor"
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
        CType(Me.utbYAxisLength, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.utbXAxisLength, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.utbXAxisThickness, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucpXAxisColor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.utbYAxisThickness, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucpYAxisColor, System.ComponentModel.ISupportInitialize).EndInit()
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
    Private WithEvents utbYAxisLength As Infragistics.Win.UltraWinEditors.UltraTrackBar
    Private WithEvents lblYAxisColor As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblYAxisLength As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblXAxisLength As Infragistics.Win.Misc.UltraLabel
    Private WithEvents utbXAxisLength As Infragistics.Win.UltraWinEditors.UltraTrackBar
    Private WithEvents lblXAxisTickmarks As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblXAxisThickness As Infragistics.Win.Misc.UltraLabel
    Private WithEvents utbXAxisThickness As Infragistics.Win.UltraWinEditors.UltraTrackBar
    Private WithEvents lblXAxisColor As Infragistics.Win.Misc.UltraLabel
    Private WithEvents ucpXAxisColor As Infragistics.Win.UltraWinEditors.UltraColorPicker
    Private WithEvents lblYAxisTickmarks As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblYAxisThickness As Infragistics.Win.Misc.UltraLabel
    Private WithEvents utbYAxisThickness As Infragistics.Win.UltraWinEditors.UltraTrackBar
    Private WithEvents ucpYAxisColor As Infragistics.Win.UltraWinEditors.UltraColorPicker
    Friend WithEvents UltraCategoryChart1 As Infragistics.Win.DataVisualization.UltraCategoryChart

End Class
