<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SampleForm
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Required by the Windows Form Designer
	''' </summary>
	Private components As System.ComponentModel.IContainer

	''' <summary>
	''' Clean up any resources being used.
	''' </summary>
	''' <param name="disposing">true if managed resources should be disposed; otherwise, false.</param>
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

	''' <summary>
	''' Required method for Designer support - do not modify
	''' the contents of this method with the code editor.
	''' </summary>
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ultraExplorerBarGroup1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        Dim ultraExplorerBarGroup2 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        Dim ultraExplorerBarGroup3 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        Dim ultraExplorerBarGroup4 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SampleForm))
        Me.UltraFormManager1 = New Infragistics.Win.UltraWinForm.UltraFormManager(Me.components)
        Me._Form1_UltraFormManager_Dock_Area_Left = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._Form1_UltraFormManager_Dock_Area_Right = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._Form1_UltraFormManager_Dock_Area_Top = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._Form1_UltraFormManager_Dock_Area_Bottom = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me.MainPanel = New Infragistics.Win.Misc.UltraPanel()
        Me.PanelCenter = New Infragistics.Win.Misc.UltraPanel()
        Me.SplitterTop = New Infragistics.Win.Misc.UltraSplitter()
        Me.PanelTop = New Infragistics.Win.Misc.UltraPanel()
        Me.sampleInfo = New Infragistics.Extension.SampleInfoControl()
        Me.ultraExplorerBar1 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar()
        Me.ultraExplorerBarContainerControl1 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl()
        Me.ultraLinearGauge1 = New Infragistics.Win.DataVisualization.UltraLinearGauge()
        Me.ultraExplorerBarContainerControl2 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl()
        Me.ultraLinearGauge2 = New Infragistics.Win.DataVisualization.UltraLinearGauge()
        Me.ultraExplorerBarContainerControl3 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl()
        Me.ultraLinearGauge3 = New Infragistics.Win.DataVisualization.UltraLinearGauge()
        Me.ultraExplorerBarContainerControl4 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl()
        Me.ultraLinearGauge4 = New Infragistics.Win.DataVisualization.UltraLinearGauge()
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
        CType(Me.ultraLinearGauge1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraExplorerBarContainerControl2.SuspendLayout()
        CType(Me.ultraLinearGauge2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraExplorerBarContainerControl3.SuspendLayout()
        CType(Me.ultraLinearGauge3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraExplorerBarContainerControl4.SuspendLayout()
        CType(Me.ultraLinearGauge4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraFormManager1
        '
        Me.UltraFormManager1.Form = Me
        Me.UltraFormManager1.FormStyleSettings.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.RoundedFixedSizeThinBorders
        Me.UltraFormManager1.FormStyleSettings.Style = Infragistics.Win.UltraWinForm.UltraFormStyle.GlassForm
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
        'ultraExplorerBar1
        '
        appearance1.BackColor = System.Drawing.Color.White
        appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Me.ultraExplorerBar1.Appearance = appearance1
        Me.ultraExplorerBar1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ultraExplorerBar1.Controls.Add(Me.ultraExplorerBarContainerControl1)
        Me.ultraExplorerBar1.Controls.Add(Me.ultraExplorerBarContainerControl2)
        Me.ultraExplorerBar1.Controls.Add(Me.ultraExplorerBarContainerControl3)
        Me.ultraExplorerBar1.Controls.Add(Me.ultraExplorerBarContainerControl4)
        resources.ApplyResources(Me.ultraExplorerBar1, "ultraExplorerBar1")
        ultraExplorerBarGroup1.Container = Me.ultraExplorerBarContainerControl1
        ultraExplorerBarGroup1.Key = "Revenue"
        ultraExplorerBarGroup1.Settings.ContainerHeight = 60
        resources.ApplyResources(ultraExplorerBarGroup1, "ultraExplorerBarGroup1")
        ultraExplorerBarGroup1.ForceApplyResources = ""
        ultraExplorerBarGroup2.Container = Me.ultraExplorerBarContainerControl2
        ultraExplorerBarGroup2.Key = "Profit"
        ultraExplorerBarGroup2.Settings.ContainerHeight = 60
        resources.ApplyResources(ultraExplorerBarGroup2, "ultraExplorerBarGroup2")
        ultraExplorerBarGroup2.ForceApplyResources = ""
        ultraExplorerBarGroup3.Container = Me.ultraExplorerBarContainerControl3
        ultraExplorerBarGroup3.Key = "Order"
        ultraExplorerBarGroup3.Settings.ContainerHeight = 60
        resources.ApplyResources(ultraExplorerBarGroup3, "ultraExplorerBarGroup3")
        ultraExplorerBarGroup3.ForceApplyResources = ""
        ultraExplorerBarGroup4.Container = Me.ultraExplorerBarContainerControl4
        ultraExplorerBarGroup4.Key = "New Customers"
        ultraExplorerBarGroup4.Settings.ContainerHeight = 60
        resources.ApplyResources(ultraExplorerBarGroup4, "ultraExplorerBarGroup4")
        ultraExplorerBarGroup4.ForceApplyResources = ""
        Me.ultraExplorerBar1.Groups.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup() {ultraExplorerBarGroup1, ultraExplorerBarGroup2, ultraExplorerBarGroup3, ultraExplorerBarGroup4})
        Me.ultraExplorerBar1.GroupSettings.ContainerHeight = 60
        Me.ultraExplorerBar1.GroupSettings.ItemAreaInnerMargins.Bottom = 0
        Me.ultraExplorerBar1.GroupSettings.ItemAreaInnerMargins.Left = 0
        Me.ultraExplorerBar1.GroupSettings.ItemAreaInnerMargins.Right = 0
        Me.ultraExplorerBar1.GroupSettings.ItemAreaInnerMargins.Top = 0
        Me.ultraExplorerBar1.GroupSettings.Style = Infragistics.Win.UltraWinExplorerBar.GroupStyle.SlimHeader
        Me.ultraExplorerBar1.GroupSpacing = 10
        Me.ultraExplorerBar1.Name = "ultraExplorerBar1"
        Me.ultraExplorerBar1.ViewStyle = Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarViewStyle.Office2007
        '
        'ultraExplorerBarContainerControl1
        '
        Me.ultraExplorerBarContainerControl1.Controls.Add(Me.ultraLinearGauge1)
        resources.ApplyResources(Me.ultraExplorerBarContainerControl1, "ultraExplorerBarContainerControl1")
        Me.ultraExplorerBarContainerControl1.Name = "ultraExplorerBarContainerControl1"
        '
        'ultraLinearGauge1
        '
        Me.ultraLinearGauge1.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.ultraLinearGauge1, "ultraLinearGauge1")
        Me.ultraLinearGauge1.Name = "ultraLinearGauge1"
        '
        'ultraExplorerBarContainerControl2
        '
        Me.ultraExplorerBarContainerControl2.Controls.Add(Me.ultraLinearGauge2)
        resources.ApplyResources(Me.ultraExplorerBarContainerControl2, "ultraExplorerBarContainerControl2")
        Me.ultraExplorerBarContainerControl2.Name = "ultraExplorerBarContainerControl2"
        '
        'ultraLinearGauge2
        '
        Me.ultraLinearGauge2.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.ultraLinearGauge2, "ultraLinearGauge2")
        Me.ultraLinearGauge2.Name = "ultraLinearGauge2"
        '
        'ultraExplorerBarContainerControl3
        '
        Me.ultraExplorerBarContainerControl3.Controls.Add(Me.ultraLinearGauge3)
        resources.ApplyResources(Me.ultraExplorerBarContainerControl3, "ultraExplorerBarContainerControl3")
        Me.ultraExplorerBarContainerControl3.Name = "ultraExplorerBarContainerControl3"
        '
        'ultraLinearGauge3
        '
        Me.ultraLinearGauge3.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.ultraLinearGauge3, "ultraLinearGauge3")
        Me.ultraLinearGauge3.Name = "ultraLinearGauge3"
        '
        'ultraExplorerBarContainerControl4
        '
        Me.ultraExplorerBarContainerControl4.Controls.Add(Me.ultraLinearGauge4)
        resources.ApplyResources(Me.ultraExplorerBarContainerControl4, "ultraExplorerBarContainerControl4")
        Me.ultraExplorerBarContainerControl4.Name = "ultraExplorerBarContainerControl4"
        '
        'ultraLinearGauge4
        '
        Me.ultraLinearGauge4.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.ultraLinearGauge4, "ultraLinearGauge4")
        Me.ultraLinearGauge4.Name = "ultraLinearGauge4"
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
        CType(Me.ultraLinearGauge1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraExplorerBarContainerControl2.ResumeLayout(False)
        CType(Me.ultraLinearGauge2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraExplorerBarContainerControl3.ResumeLayout(False)
        CType(Me.ultraLinearGauge3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraExplorerBarContainerControl4.ResumeLayout(False)
        CType(Me.ultraLinearGauge4, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents PanelCenter As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents sampleInfo As Infragistics.Extension.SampleInfoControl
    Private WithEvents ultraExplorerBar1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
    Private WithEvents ultraExplorerBarContainerControl1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
    Private WithEvents ultraLinearGauge1 As Infragistics.Win.DataVisualization.UltraLinearGauge
    Private WithEvents ultraExplorerBarContainerControl2 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
    Private WithEvents ultraLinearGauge2 As Infragistics.Win.DataVisualization.UltraLinearGauge
    Private WithEvents ultraExplorerBarContainerControl3 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
    Private WithEvents ultraLinearGauge3 As Infragistics.Win.DataVisualization.UltraLinearGauge
    Private WithEvents ultraExplorerBarContainerControl4 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
    Private WithEvents ultraLinearGauge4 As Infragistics.Win.DataVisualization.UltraLinearGauge

End Class
