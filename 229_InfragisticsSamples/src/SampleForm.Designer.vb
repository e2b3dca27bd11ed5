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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SampleForm))
        Dim linearGraphRange1 As Infragistics.Win.DataVisualization.LinearGraphRange = New Infragistics.Win.DataVisualization.LinearGraphRange()
        Dim linearGraphRange2 As Infragistics.Win.DataVisualization.LinearGraphRange = New Infragistics.Win.DataVisualization.LinearGraphRange()
        Dim linearGraphRange3 As Infragistics.Win.DataVisualization.LinearGraphRange = New Infragistics.Win.DataVisualization.LinearGraphRange()
        Dim linearGraphRange4 As Infragistics.Win.DataVisualization.LinearGraphRange = New Infragistics.Win.DataVisualization.LinearGraphRange()
        Dim linearGraphRange5 As Infragistics.Win.DataVisualization.LinearGraphRange = New Infragistics.Win.DataVisualization.LinearGraphRange()
        Dim linearGraphRange6 As Infragistics.Win.DataVisualization.LinearGraphRange = New Infragistics.Win.DataVisualization.LinearGraphRange()
        Dim linearGraphRange7 As Infragistics.Win.DataVisualization.LinearGraphRange = New Infragistics.Win.DataVisualization.LinearGraphRange()
        Dim linearGraphRange8 As Infragistics.Win.DataVisualization.LinearGraphRange = New Infragistics.Win.DataVisualization.LinearGraphRange()
        Dim linearGraphRange9 As Infragistics.Win.DataVisualization.LinearGraphRange = New Infragistics.Win.DataVisualization.LinearGraphRange()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ultraExplorerBarGroup1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        Dim ultraExplorerBarGroup2 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        Dim ultraExplorerBarGroup3 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        Dim ultraExplorerBarGroup4 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.ultraExplorerBarContainerControl1 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl()
        Me.ultraBulletGraph1 = New Infragistics.Win.DataVisualization.UltraBulletGraph()
        Me.ultraExplorerBarContainerControl2 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl()
        Me.ultraBulletGraph2 = New Infragistics.Win.DataVisualization.UltraBulletGraph()
        Me.ultraExplorerBarContainerControl3 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl()
        Me.ultraBulletGraph3 = New Infragistics.Win.DataVisualization.UltraBulletGraph()
        Me.ultraExplorerBarContainerControl4 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl()
        Me.lblSummary = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraFormManager1 = New Infragistics.Win.UltraWinForm.UltraFormManager(Me.components)
        Me._Form1_UltraFormManager_Dock_Area_Left = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._Form1_UltraFormManager_Dock_Area_Right = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._Form1_UltraFormManager_Dock_Area_Top = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._Form1_UltraFormManager_Dock_Area_Bottom = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me.MainPanel = New Infragistics.Win.Misc.UltraPanel()
        Me.ultraExplorerBar1 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar()
        Me.lblSampleTitle = New Infragistics.Win.Misc.UltraLabel()
        Me.SplitterTop = New Infragistics.Win.Misc.UltraSplitter()
        Me.PanelTop = New Infragistics.Win.Misc.UltraPanel()
        Me.sampleInfo = New Infragistics.Extension.SampleInfoControl()
        Me.ultraExplorerBarContainerControl1.SuspendLayout()
        CType(Me.ultraBulletGraph1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraExplorerBarContainerControl2.SuspendLayout()
        CType(Me.ultraBulletGraph2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraExplorerBarContainerControl3.SuspendLayout()
        CType(Me.ultraBulletGraph3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraExplorerBarContainerControl4.SuspendLayout()
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainPanel.ClientArea.SuspendLayout()
        Me.MainPanel.SuspendLayout()
        CType(Me.ultraExplorerBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraExplorerBar1.SuspendLayout()
        Me.PanelTop.ClientArea.SuspendLayout()
        Me.PanelTop.SuspendLayout()
        Me.SuspendLayout()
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
        Me.ultraBulletGraph1.MaximumValue = 750.0R
        Me.ultraBulletGraph1.Name = "ultraBulletGraph1"
        linearGraphRange1.EndValue = 450.0R
        linearGraphRange1.Name = "Range1"
        linearGraphRange1.StartValue = 0.0R
        linearGraphRange2.EndValue = 600.0R
        linearGraphRange2.Name = "Range2"
        linearGraphRange2.StartValue = 450.0R
        linearGraphRange3.EndValue = 750.0R
        linearGraphRange3.Name = "Range3"
        linearGraphRange3.StartValue = 600.0R
        Me.ultraBulletGraph1.Ranges.Add(linearGraphRange1)
        Me.ultraBulletGraph1.Ranges.Add(linearGraphRange2)
        Me.ultraBulletGraph1.Ranges.Add(linearGraphRange3)
        Me.ultraBulletGraph1.TargetValue = 550.0R
        Me.ultraBulletGraph1.Value = 555.0R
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
        Me.ultraBulletGraph2.FontSize = 12.0R
        Me.ultraBulletGraph2.Interval = 150.0R
        Me.ultraBulletGraph2.MaximumValue = 750.0R
        Me.ultraBulletGraph2.MinorTickBrush = New Infragistics.Win.DataVisualization.SolidColorBrush(System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(70, Byte), Integer)))
        Me.ultraBulletGraph2.MinorTickCount = 4.0R
        Me.ultraBulletGraph2.MinorTickStrokeThickness = 2.0R
        Me.ultraBulletGraph2.Name = "ultraBulletGraph2"
        linearGraphRange4.EndValue = 300.0R
        linearGraphRange4.Name = "Range1"
        linearGraphRange4.StartValue = 0.0R
        linearGraphRange5.EndValue = 570.0R
        linearGraphRange5.Name = "Range2"
        linearGraphRange5.StartValue = 300.0R
        linearGraphRange6.EndValue = 750.0R
        linearGraphRange6.Name = "Range3"
        linearGraphRange6.StartValue = 570.0R
        Me.ultraBulletGraph2.Ranges.Add(linearGraphRange4)
        Me.ultraBulletGraph2.Ranges.Add(linearGraphRange5)
        Me.ultraBulletGraph2.Ranges.Add(linearGraphRange6)
        Me.ultraBulletGraph2.TargetValue = 620.0R
        Me.ultraBulletGraph2.TickBrush = New Infragistics.Win.DataVisualization.SolidColorBrush(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer)))
        Me.ultraBulletGraph2.TickStrokeThickness = 3.0R
        Me.ultraBulletGraph2.Value = 600.0R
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
        Me.ultraBulletGraph3.FontSize = 12.0R
        Me.ultraBulletGraph3.Interval = 100.0R
        Me.ultraBulletGraph3.LabelsPostInitial = 50.0R
        Me.ultraBulletGraph3.LabelsPreTerminal = 100.0R
        Me.ultraBulletGraph3.MaximumValue = 750.0R
        Me.ultraBulletGraph3.MinorTickBrush = New Infragistics.Win.DataVisualization.SolidColorBrush(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer)))
        Me.ultraBulletGraph3.MinorTickCount = 4.0R
        Me.ultraBulletGraph3.MinorTickStartExtent = 0.35R
        Me.ultraBulletGraph3.Name = "ultraBulletGraph3"
        linearGraphRange7.EndValue = 300.0R
        linearGraphRange7.Name = "Range1"
        linearGraphRange7.StartValue = 0.0R
        linearGraphRange8.EndValue = 570.0R
        linearGraphRange8.Name = "Range2"
        linearGraphRange8.StartValue = 300.0R
        linearGraphRange9.EndValue = 750.0R
        linearGraphRange9.Name = "Range3"
        linearGraphRange9.StartValue = 570.0R
        Me.ultraBulletGraph3.Ranges.Add(linearGraphRange7)
        Me.ultraBulletGraph3.Ranges.Add(linearGraphRange8)
        Me.ultraBulletGraph3.Ranges.Add(linearGraphRange9)
        Me.ultraBulletGraph3.TargetValue = 600.0R
        Me.ultraBulletGraph3.TickBrush = New Infragistics.Win.DataVisualization.SolidColorBrush(System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(70, Byte), Integer)))
        Me.ultraBulletGraph3.TickEndExtent = 0.15R
        Me.ultraBulletGraph3.TicksPostInitial = 50.0R
        Me.ultraBulletGraph3.TicksPreTerminal = 100.0R
        Me.ultraBulletGraph3.TickStartExtent = 0.95R
        Me.ultraBulletGraph3.Value = 575.0R
        '
        'ultraExplorerBarContainerControl4
        '
        Me.ultraExplorerBarContainerControl4.Controls.Add(Me.lblSummary)
        resources.ApplyResources(Me.ultraExplorerBarContainerControl4, "ultraExplorerBarContainerControl4")
        Me.ultraExplorerBarContainerControl4.Name = "ultraExplorerBarContainerControl4"
        '
        'lblSummary
        '
        Appearance14.BackColor = System.Drawing.Color.Transparent
        Me.lblSummary.Appearance = Appearance14
        resources.ApplyResources(Me.lblSummary, "lblSummary")
        Me.lblSummary.Name = "lblSummary"
        '
        'UltraFormManager1
        '
        Me.UltraFormManager1.Form = Me
        Me.UltraFormManager1.FormStyleSettings.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.RoundedTab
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
        Me.MainPanel.ClientArea.Controls.Add(Me.ultraExplorerBar1)
        Me.MainPanel.ClientArea.Controls.Add(Me.lblSampleTitle)
        Me.MainPanel.ClientArea.Controls.Add(Me.SplitterTop)
        Me.MainPanel.ClientArea.Controls.Add(Me.PanelTop)
        resources.ApplyResources(Me.MainPanel, "MainPanel")
        Me.MainPanel.Name = "MainPanel"
        '
        'ultraExplorerBar1
        '
        Appearance1.BackColor = System.Drawing.Color.White
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.ultraExplorerBar1.Appearance = Appearance1
        Me.ultraExplorerBar1.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.ultraExplorerBar1.Controls.Add(Me.ultraExplorerBarContainerControl1)
        Me.ultraExplorerBar1.Controls.Add(Me.ultraExplorerBarContainerControl2)
        Me.ultraExplorerBar1.Controls.Add(Me.ultraExplorerBarContainerControl3)
        Me.ultraExplorerBar1.Controls.Add(Me.ultraExplorerBarContainerControl4)
        resources.ApplyResources(Me.ultraExplorerBar1, "ultraExplorerBar1")
        ultraExplorerBarGroup1.Container = Me.ultraExplorerBarContainerControl1
        ultraExplorerBarGroup1.Key = "January"
        ultraExplorerBarGroup1.Settings.ContainerHeight = 50
        resources.ApplyResources(ultraExplorerBarGroup1, "ultraExplorerBarGroup1")
        ultraExplorerBarGroup1.ForceApplyResources = ""
        ultraExplorerBarGroup2.Container = Me.ultraExplorerBarContainerControl2
        ultraExplorerBarGroup2.Key = "February"
        ultraExplorerBarGroup2.Settings.ContainerHeight = 50
        resources.ApplyResources(ultraExplorerBarGroup2, "ultraExplorerBarGroup2")
        ultraExplorerBarGroup2.ForceApplyResources = ""
        ultraExplorerBarGroup3.Container = Me.ultraExplorerBarContainerControl3
        ultraExplorerBarGroup3.Key = "March"
        ultraExplorerBarGroup3.Settings.ContainerHeight = 50
        resources.ApplyResources(ultraExplorerBarGroup3, "ultraExplorerBarGroup3")
        ultraExplorerBarGroup3.ForceApplyResources = ""
        ultraExplorerBarGroup4.Container = Me.ultraExplorerBarContainerControl4
        ultraExplorerBarGroup4.Key = "Summary"
        ultraExplorerBarGroup4.Settings.ContainerHeight = 50
        ultraExplorerBarGroup4.Settings.HeaderVisible = Infragistics.Win.DefaultableBoolean.[False]
        resources.ApplyResources(ultraExplorerBarGroup4, "ultraExplorerBarGroup4")
        ultraExplorerBarGroup4.ForceApplyResources = ""
        Me.ultraExplorerBar1.Groups.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup() {ultraExplorerBarGroup1, ultraExplorerBarGroup2, ultraExplorerBarGroup3, ultraExplorerBarGroup4})
        Me.ultraExplorerBar1.GroupSettings.AllowDrag = Infragistics.Win.DefaultableBoolean.[False]
        Appearance2.BackColorDisabled = System.Drawing.Color.White
        Me.ultraExplorerBar1.GroupSettings.AppearancesLarge.HeaderAppearance = Appearance2
        Me.ultraExplorerBar1.GroupSettings.ContainerHeight = 50
        Me.ultraExplorerBar1.GroupSettings.ItemAreaInnerMargins.Bottom = 0
        Me.ultraExplorerBar1.GroupSettings.ItemAreaInnerMargins.Left = 0
        Me.ultraExplorerBar1.GroupSettings.ItemAreaInnerMargins.Right = 0
        Me.ultraExplorerBar1.GroupSettings.ItemAreaInnerMargins.Top = 0
        Me.ultraExplorerBar1.GroupSettings.ShowExpansionIndicator = Infragistics.Win.DefaultableBoolean.[False]
        Me.ultraExplorerBar1.GroupSettings.Style = CType(6, Infragistics.Win.UltraWinExplorerBar.GroupStyle)
        Me.ultraExplorerBar1.GroupSpacing = 20
        Me.ultraExplorerBar1.Name = "ultraExplorerBar1"
        Me.ultraExplorerBar1.ViewStyle = Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarViewStyle.Vista
        '
        'lblSampleTitle
        '
        Appearance3.BackColor = System.Drawing.Color.Transparent
        Appearance3.FontData.BoldAsString = resources.GetString("resource.BoldAsString")
        Appearance3.FontData.SizeInPoints = CType(resources.GetObject("resource.SizeInPoints"), Single)
        Me.lblSampleTitle.Appearance = Appearance3
        resources.ApplyResources(Me.lblSampleTitle, "lblSampleTitle")
        Me.lblSampleTitle.Name = "lblSampleTitle"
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
        Me.ultraExplorerBarContainerControl1.ResumeLayout(False)
        CType(Me.ultraBulletGraph1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraExplorerBarContainerControl2.ResumeLayout(False)
        CType(Me.ultraBulletGraph2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraExplorerBarContainerControl3.ResumeLayout(False)
        CType(Me.ultraBulletGraph3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraExplorerBarContainerControl4.ResumeLayout(False)
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainPanel.ClientArea.ResumeLayout(False)
        Me.MainPanel.ResumeLayout(False)
        CType(Me.ultraExplorerBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraExplorerBar1.ResumeLayout(False)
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
    Friend WithEvents sampleInfo As Infragistics.Extension.SampleInfoControl

    Private WithEvents ultraExplorerBar1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
    Private WithEvents ultraExplorerBarContainerControl1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
    Private WithEvents ultraBulletGraph1 As Infragistics.Win.DataVisualization.UltraBulletGraph
    Private WithEvents ultraExplorerBarContainerControl2 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
    Private WithEvents ultraBulletGraph2 As Infragistics.Win.DataVisualization.UltraBulletGraph
    Private WithEvents ultraExplorerBarContainerControl3 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
    Private WithEvents ultraBulletGraph3 As Infragistics.Win.DataVisualization.UltraBulletGraph
    Private WithEvents ultraExplorerBarContainerControl4 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
    Private WithEvents lblSummary As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblSampleTitle As Infragistics.Win.Misc.UltraLabel

End Class
