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
        Dim Appearance17 As Win.Appearance = New Win.Appearance()
        Dim Appearance18 As Win.Appearance = New Win.Appearance()
        Dim UltraExplorerBarGroup1 As Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        Dim UltraExplorerBarGroup2 As Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        Dim UltraExplorerBarGroup3 As Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        Dim Appearance21 As Win.Appearance = New Win.Appearance()
        Dim LinearGraphRange1 As Win.DataVisualization.LinearGraphRange = New Win.DataVisualization.LinearGraphRange()
        Dim LinearGraphRange2 As Win.DataVisualization.LinearGraphRange = New Win.DataVisualization.LinearGraphRange()
        Dim LinearGraphRange3 As Win.DataVisualization.LinearGraphRange = New Win.DataVisualization.LinearGraphRange()
        Dim LinearGraphRange4 As Win.DataVisualization.LinearGraphRange = New Win.DataVisualization.LinearGraphRange()
        Dim LinearGraphRange5 As Win.DataVisualization.LinearGraphRange = New Win.DataVisualization.LinearGraphRange()
        Dim LinearGraphRange6 As Win.DataVisualization.LinearGraphRange = New Win.DataVisualization.LinearGraphRange()
        Dim LinearGraphRange7 As Win.DataVisualization.LinearGraphRange = New Win.DataVisualization.LinearGraphRange()
        Dim LinearGraphRange8 As Win.DataVisualization.LinearGraphRange = New Win.DataVisualization.LinearGraphRange()
        Dim LinearGraphRange9 As Win.DataVisualization.LinearGraphRange = New Win.DataVisualization.LinearGraphRange()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SampleForm))
        Me.UltraFormManager1 = New Win.UltraWinForm.UltraFormManager(Me.components)
        Me._Form1_UltraFormManager_Dock_Area_Left = New Win.UltraWinForm.UltraFormDockArea()
        Me._Form1_UltraFormManager_Dock_Area_Right = New Win.UltraWinForm.UltraFormDockArea()
        Me._Form1_UltraFormManager_Dock_Area_Top = New Win.UltraWinForm.UltraFormDockArea()
        Me._Form1_UltraFormManager_Dock_Area_Bottom = New Win.UltraWinForm.UltraFormDockArea()
        Me.MainPanel = New Win.Misc.UltraPanel()
        Me.PanelCenter = New Win.Misc.UltraPanel()
        Me.SplitterTop = New Win.Misc.UltraSplitter()
        Me.PanelTop = New Win.Misc.UltraPanel()
        Me.sampleInfo = New Extension.SampleInfoControl()
        Me.lblSampleTitle = New Win.Misc.UltraLabel()
        Me.ultraExplorerBar1 = New Win.UltraWinExplorerBar.UltraExplorerBar()
        Me.ultraExplorerBarContainerControl1 = New Win.UltraWinExplorerBar.UltraExplorerBarContainerControl()
        Me.ultraBulletGraph1 = New Win.DataVisualization.UltraBulletGraph()
        Me.ultraExplorerBarContainerControl2 = New Win.UltraWinExplorerBar.UltraExplorerBarContainerControl()
        Me.ultraBulletGraph2 = New Win.DataVisualization.UltraBulletGraph()
        Me.ultraExplorerBarContainerControl3 = New Win.UltraWinExplorerBar.UltraExplorerBarContainerControl()
        Me.ultraBulletGraph3 = New Win.DataVisualization.UltraBulletGraph()
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainPanel.ClientArea.SuspendLayout()
        Me.MainPanel.SuspendLayout()
        Me.PanelCenter.ClientArea.SuspendLayout()
        Me.PanelCenter.SuspendLayout()
        Me.PanelTop.ClientArea.SuspendLayout()
        Me.PanelTop.SuspendLayout()
        CType(Me.ultraExplorerBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraExplorerBar1.SuspendLayout()
        Me.ultraExplorerBarContainerControl1.SuspendLayout()
        CType(Me.ultraBulletGraph1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraExplorerBarContainerControl2.SuspendLayout()
        CType(Me.ultraBulletGraph2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraExplorerBarContainerControl3.SuspendLayout()
        CType(Me.ultraBulletGraph3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraFormManager1
        '
        Me.UltraFormManager1.Form = Me
        Me.UltraFormManager1.FormStyleSettings.FormDisplayStyle = Win.UltraWinToolbars.FormDisplayStyle.Standard
        Me.UltraFormManager1.FormStyleSettings.Style = Win.UltraWinForm.UltraFormStyle.ApplicationForm
        Me.UltraFormManager1.UseOsThemes = Win.DefaultableBoolean.[False]
        '
        '_Form1_UltraFormManager_Dock_Area_Left
        '
        Me._Form1_UltraFormManager_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form1_UltraFormManager_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Form1_UltraFormManager_Dock_Area_Left.DockedPosition = Win.UltraWinForm.DockedPosition.Left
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
        Me._Form1_UltraFormManager_Dock_Area_Right.DockedPosition = Win.UltraWinForm.DockedPosition.Right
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
        Me._Form1_UltraFormManager_Dock_Area_Top.DockedPosition = Win.UltraWinForm.DockedPosition.Top
        Me._Form1_UltraFormManager_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form1_UltraFormManager_Dock_Area_Top.FormManager = Me.UltraFormManager1
        resources.ApplyResources(Me._Form1_UltraFormManager_Dock_Area_Top, "_Form1_UltraFormManager_Dock_Area_Top")
        Me._Form1_UltraFormManager_Dock_Area_Top.Name = "_Form1_UltraFormManager_Dock_Area_Top"
        '
        '_Form1_UltraFormManager_Dock_Area_Bottom
        '
        Me._Form1_UltraFormManager_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form1_UltraFormManager_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Form1_UltraFormManager_Dock_Area_Bottom.DockedPosition = Win.UltraWinForm.DockedPosition.Bottom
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
        Me.PanelCenter.ClientArea.Controls.Add(Me.ultraExplorerBar1)
        Me.PanelCenter.ClientArea.Controls.Add(Me.lblSampleTitle)
        resources.ApplyResources(Me.PanelCenter, "PanelCenter")
        Me.PanelCenter.Name = "PanelCenter"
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
        'lblSampleTitle
        '
        Appearance17.BackColor = System.Drawing.Color.Transparent
        Appearance17.FontData.BoldAsString = resources.GetString("resource.BoldAsString")
        Appearance17.FontData.SizeInPoints = CType(resources.GetObject("resource.SizeInPoints"), Single)
        Me.lblSampleTitle.Appearance = Appearance17
        resources.ApplyResources(Me.lblSampleTitle, "lblSampleTitle")
        Me.lblSampleTitle.Name = "lblSampleTitle"
        '
        'ultraExplorerBar1
        '
        Appearance18.BackColor = System.Drawing.Color.White
        Appearance18.BackGradientStyle = Win.GradientStyle.None
        Me.ultraExplorerBar1.Appearance = Appearance18
        Me.ultraExplorerBar1.BorderStyle = Win.UIElementBorderStyle.None
        Me.ultraExplorerBar1.Controls.Add(Me.ultraExplorerBarContainerControl1)
        Me.ultraExplorerBar1.Controls.Add(Me.ultraExplorerBarContainerControl2)
        Me.ultraExplorerBar1.Controls.Add(Me.ultraExplorerBarContainerControl3)
        resources.ApplyResources(Me.ultraExplorerBar1, "ultraExplorerBar1")
        UltraExplorerBarGroup1.Container = Me.ultraExplorerBarContainerControl1
        UltraExplorerBarGroup1.Key = "Hardware"
        UltraExplorerBarGroup1.Settings.ContainerHeight = 70
        resources.ApplyResources(UltraExplorerBarGroup1, "ultraExplorerBarGroup1")
        UltraExplorerBarGroup1.ForceApplyResources = ""
        UltraExplorerBarGroup2.Container = Me.ultraExplorerBarContainerControl2
        UltraExplorerBarGroup2.Key = "Software"
        UltraExplorerBarGroup2.Settings.ContainerHeight = 70
        resources.ApplyResources(UltraExplorerBarGroup2, "ultraExplorerBarGroup2")
        UltraExplorerBarGroup2.ForceApplyResources = ""
        UltraExplorerBarGroup3.Container = Me.ultraExplorerBarContainerControl3
        UltraExplorerBarGroup3.Key = "Services"
        UltraExplorerBarGroup3.Settings.ContainerHeight = 70
        resources.ApplyResources(UltraExplorerBarGroup3, "ultraExplorerBarGroup3")
        UltraExplorerBarGroup3.ForceApplyResources = ""
        Me.ultraExplorerBar1.Groups.AddRange(New Win.UltraWinExplorerBar.UltraExplorerBarGroup() {UltraExplorerBarGroup1, UltraExplorerBarGroup2, UltraExplorerBarGroup3})
        Me.ultraExplorerBar1.GroupSettings.AllowDrag = Win.DefaultableBoolean.[False]
        Appearance21.BackColorDisabled = System.Drawing.Color.White
        Me.ultraExplorerBar1.GroupSettings.AppearancesLarge.HeaderAppearance = Appearance21
        Me.ultraExplorerBar1.GroupSettings.ContainerHeight = 70
        Me.ultraExplorerBar1.GroupSettings.ItemAreaInnerMargins.Bottom = 0
        Me.ultraExplorerBar1.GroupSettings.ItemAreaInnerMargins.Left = 0
        Me.ultraExplorerBar1.GroupSettings.ItemAreaInnerMargins.Right = 0
        Me.ultraExplorerBar1.GroupSettings.ItemAreaInnerMargins.Top = 0
        Me.ultraExplorerBar1.GroupSettings.ShowExpansionIndicator = Win.DefaultableBoolean.[False]
        Me.ultraExplorerBar1.GroupSettings.Style = Win.UltraWinExplorerBar.GroupStyle.Office2007
        Me.ultraExplorerBar1.GroupSpacing = 30
        Me.ultraExplorerBar1.Name = "ultraExplorerBar1"
        Me.ultraExplorerBar1.ViewStyle = Win.UltraWinExplorerBar.UltraExplorerBarViewStyle.OutlookExpress
        '
        'ultraExplorerBarContainerControl1
        '
        Me.ultraExplorerBarContainerControl1.Controls.Add(Me.ultraBulletGraph1)
        resources.ApplyResources(Me.ultraExplorerBarContainerControl1, "ultraExplorerBarContainerControl1")
        Me.ultraExplorerBarContainerControl1.Name = "ultraExplorerBarContainerControl1"
        '
        'ultraBulletGraph1
        '
        Me.ultraBulletGraph1.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.ultraBulletGraph1, "ultraBulletGraph1")
        Me.ultraBulletGraph1.FontSize = 12.0R
        Me.ultraBulletGraph1.Interval = 15000000.0R
        Me.ultraBulletGraph1.MaximumValue = 100000000.0R
        Me.ultraBulletGraph1.Name = "ultraBulletGraph1"
        LinearGraphRange1.Brush = New Win.DataVisualization.SolidColorBrush(System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(79, Byte), Integer), CType(CType(109, Byte), Integer)))
        LinearGraphRange1.EndValue = 45000000.0R
        LinearGraphRange1.Name = "Range1"
        LinearGraphRange1.StartValue = 0.0R
        LinearGraphRange2.Brush = New Win.DataVisualization.SolidColorBrush(System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(120, Byte), Integer), CType(CType(159, Byte), Integer)))
        LinearGraphRange2.EndValue = 60000000.0R
        LinearGraphRange2.Name = "Range2"
        LinearGraphRange2.StartValue = 45000000.0R
        LinearGraphRange3.Brush = New Win.DataVisualization.SolidColorBrush(System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(213, Byte), Integer)))
        LinearGraphRange3.EndValue = 100000000.0R
        LinearGraphRange3.Name = "Range3"
        LinearGraphRange3.StartValue = 60000000.0R
        Me.ultraBulletGraph1.Ranges.Add(LinearGraphRange1)
        Me.ultraBulletGraph1.Ranges.Add(LinearGraphRange2)
        Me.ultraBulletGraph1.Ranges.Add(LinearGraphRange3)
        Me.ultraBulletGraph1.TargetValue = 75000000.0R
        Me.ultraBulletGraph1.Value = 73000000.0R
        '
        'ultraExplorerBarContainerControl2
        '
        Me.ultraExplorerBarContainerControl2.Controls.Add(Me.ultraBulletGraph2)
        resources.ApplyResources(Me.ultraExplorerBarContainerControl2, "ultraExplorerBarContainerControl2")
        Me.ultraExplorerBarContainerControl2.Name = "ultraExplorerBarContainerControl2"
        '
        'ultraBulletGraph2
        '
        Me.ultraBulletGraph2.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.ultraBulletGraph2, "ultraBulletGraph2")
        Me.ultraBulletGraph2.FontBrush = New Win.DataVisualization.SolidColorBrush(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer)))
        Me.ultraBulletGraph2.FontSize = 12.0R
        Me.ultraBulletGraph2.Interval = 25000000.0R
        Me.ultraBulletGraph2.LabelExtent = 0.38R
        Me.ultraBulletGraph2.LabelInterval = 25000000.0R
        Me.ultraBulletGraph2.LabelsPostInitial = 5000000.0R
        Me.ultraBulletGraph2.LabelsPreTerminal = 4000000.0R
        Me.ultraBulletGraph2.MaximumValue = 100000000.0R
        Me.ultraBulletGraph2.Name = "ultraBulletGraph2"
        LinearGraphRange4.Brush = New Win.DataVisualization.SolidColorBrush(System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(18, Byte), Integer), CType(CType(118, Byte), Integer)))
        LinearGraphRange4.EndValue = 55000000.0R
        LinearGraphRange4.Name = "Range1"
        LinearGraphRange4.StartValue = 0.0R
        LinearGraphRange5.Brush = New Win.DataVisualization.SolidColorBrush(System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(158, Byte), Integer)))
        LinearGraphRange5.EndValue = 80000000.0R
        LinearGraphRange5.Name = "Range2"
        LinearGraphRange5.StartValue = 55000000.0R
        LinearGraphRange6.Brush = New Win.DataVisualization.SolidColorBrush(System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(118, Byte), Integer), CType(CType(193, Byte), Integer)))
        LinearGraphRange6.EndValue = 100000000.0R
        LinearGraphRange6.Name = "Range3"
        LinearGraphRange6.StartValue = 80000000.0R
        Me.ultraBulletGraph2.Ranges.Add(LinearGraphRange4)
        Me.ultraBulletGraph2.Ranges.Add(LinearGraphRange5)
        Me.ultraBulletGraph2.Ranges.Add(LinearGraphRange6)
        Me.ultraBulletGraph2.TargetValue = 74000000.0R
        Me.ultraBulletGraph2.TicksPostInitial = 5000000.0R
        Me.ultraBulletGraph2.TicksPreTerminal = 4000000.0R
        Me.ultraBulletGraph2.Value = 70000000.0R
        '
        'ultraExplorerBarContainerControl3
        '
        Me.ultraExplorerBarContainerControl3.Controls.Add(Me.ultraBulletGraph3)
        resources.ApplyResources(Me.ultraExplorerBarContainerControl3, "ultraExplorerBarContainerControl3")
        Me.ultraExplorerBarContainerControl3.Name = "ultraExplorerBarContainerControl3"
        '
        'ultraBulletGraph3
        '
        Me.ultraBulletGraph3.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.ultraBulletGraph3, "ultraBulletGraph3")
        Me.ultraBulletGraph3.FontBrush = New Win.DataVisualization.SolidColorBrush(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer)))
        Me.ultraBulletGraph3.FontSize = 12.0R
        Me.ultraBulletGraph3.Interval = 5000000.0R
        Me.ultraBulletGraph3.LabelExtent = 0.38R
        Me.ultraBulletGraph3.LabelInterval = 20000000.0R
        Me.ultraBulletGraph3.LabelsPostInitial = 5000000.0R
        Me.ultraBulletGraph3.LabelsPreTerminal = 4000000.0R
        Me.ultraBulletGraph3.MaximumValue = 50000000.0R
        Me.ultraBulletGraph3.Name = "ultraBulletGraph3"
        LinearGraphRange7.Brush = New Win.DataVisualization.SolidColorBrush(System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer)))
        LinearGraphRange7.EndValue = 25000000.0R
        LinearGraphRange7.Name = "Range1"
        LinearGraphRange7.StartValue = 0.0R
        LinearGraphRange8.Brush = New Win.DataVisualization.SolidColorBrush(System.Drawing.Color.FromArgb(CType(CType(95, Byte), Integer), CType(CType(95, Byte), Integer), CType(CType(95, Byte), Integer)))
        LinearGraphRange8.EndValue = 30000000.0R
        LinearGraphRange8.Name = "Range2"
        LinearGraphRange8.StartValue = 25000000.0R
        LinearGraphRange9.Brush = New Win.DataVisualization.SolidColorBrush(System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer)))
        LinearGraphRange9.EndValue = 50000000.0R
        LinearGraphRange9.Name = "Range3"
        LinearGraphRange9.StartValue = 30000000.0R
        Me.ultraBulletGraph3.Ranges.Add(LinearGraphRange7)
        Me.ultraBulletGraph3.Ranges.Add(LinearGraphRange8)
        Me.ultraBulletGraph3.Ranges.Add(LinearGraphRange9)
        Me.ultraBulletGraph3.TargetValue = 40000000.0R
        Me.ultraBulletGraph3.Value = 38000000.0R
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
        Me.PanelTop.ClientArea.ResumeLayout(False)
        Me.PanelTop.ResumeLayout(False)
        CType(Me.ultraExplorerBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraExplorerBar1.ResumeLayout(False)
        Me.ultraExplorerBarContainerControl1.ResumeLayout(False)
        CType(Me.ultraBulletGraph1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraExplorerBarContainerControl2.ResumeLayout(False)
        CType(Me.ultraBulletGraph2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraExplorerBarContainerControl3.ResumeLayout(False)
        CType(Me.ultraBulletGraph3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraFormManager1 As Win.UltraWinForm.UltraFormManager
    Friend WithEvents _Form1_UltraFormManager_Dock_Area_Left As Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _Form1_UltraFormManager_Dock_Area_Right As Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _Form1_UltraFormManager_Dock_Area_Top As Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _Form1_UltraFormManager_Dock_Area_Bottom As Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents MainPanel As Win.Misc.UltraPanel
    Friend WithEvents SplitterTop As Win.Misc.UltraSplitter
    Friend WithEvents PanelTop As Win.Misc.UltraPanel
    Friend WithEvents PanelCenter As Win.Misc.UltraPanel
    Friend WithEvents sampleInfo As Extension.SampleInfoControl
    Private WithEvents ultraExplorerBar1 As Win.UltraWinExplorerBar.UltraExplorerBar
    Private WithEvents ultraExplorerBarContainerControl1 As Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
    Private WithEvents ultraBulletGraph1 As Win.DataVisualization.UltraBulletGraph
    Private WithEvents ultraExplorerBarContainerControl2 As Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
    Private WithEvents ultraBulletGraph2 As Win.DataVisualization.UltraBulletGraph
    Private WithEvents ultraExplorerBarContainerControl3 As Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
    Private WithEvents ultraBulletGraph3 As Win.DataVisualization.UltraBulletGraph
    Private WithEvents lblSampleTitle As Win.Misc.UltraLabel

End Class
