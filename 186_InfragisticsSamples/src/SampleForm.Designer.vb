Imports Infragistics.Win.UltraWinForm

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
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SampleForm))
        Me.UltraFormManager1 = New Infragistics.Win.UltraWinForm.UltraFormManager(Me.components)
        Me._Form1_UltraFormManager_Dock_Area_Left = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._Form1_UltraFormManager_Dock_Area_Right = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._Form1_UltraFormManager_Dock_Area_Top = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._Form1_UltraFormManager_Dock_Area_Bottom = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me.MainPanel = New Infragistics.Win.Misc.UltraPanel()
        Me.PanelCenter = New Infragistics.Win.Misc.UltraPanel()
        Me.ultraCategoryChart1 = New Infragistics.Win.DataVisualization.UltraCategoryChart()
        Me.SplitterRight = New Infragistics.Win.Misc.UltraSplitter()
        Me.PanelRight = New Infragistics.Win.Misc.UltraPanel()
        Me.tableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblXMajorVisible = New Infragistics.Win.Misc.UltraLabel()
        Me.lblXMajor = New Infragistics.Win.Misc.UltraLabel()
        Me.lblXMajorThickness = New Infragistics.Win.Misc.UltraLabel()
        Me.utbXMajorThickness = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
        Me.chkXMajorVisible = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.lblYMinorInterval = New Infragistics.Win.Misc.UltraLabel()
        Me.lblYMinorThickness = New Infragistics.Win.Misc.UltraLabel()
        Me.lblYMinorVisible = New Infragistics.Win.Misc.UltraLabel()
        Me.lblYMinor = New Infragistics.Win.Misc.UltraLabel()
        Me.lblYMajorThickness = New Infragistics.Win.Misc.UltraLabel()
        Me.lblYMajorVisible = New Infragistics.Win.Misc.UltraLabel()
        Me.lblYMajor = New Infragistics.Win.Misc.UltraLabel()
        Me.lblXMiniorInterval = New Infragistics.Win.Misc.UltraLabel()
        Me.lblXMinorThickness = New Infragistics.Win.Misc.UltraLabel()
        Me.lblXMinorVisible = New Infragistics.Win.Misc.UltraLabel()
        Me.lblXMinor = New Infragistics.Win.Misc.UltraLabel()
        Me.utbYMajorThickness = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
        Me.chkYMajorVisible = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.utbYMinorThickness = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
        Me.utbYMinorInterval = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
        Me.utbXMinorInterval = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
        Me.utbXMinorThickness = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
        Me.chkXMinorVisible = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.chkYMinorVisible = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.SplitterTop = New Infragistics.Win.Misc.UltraSplitter()
        Me.PanelTop = New Infragistics.Win.Misc.UltraPanel()
        Me.sampleInfo = New Infragistics.Extension.SampleInfoControl()
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainPanel.ClientArea.SuspendLayout()
        Me.MainPanel.SuspendLayout()
        Me.PanelCenter.ClientArea.SuspendLayout()
        Me.PanelCenter.SuspendLayout()
        CType(Me.ultraCategoryChart1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelRight.ClientArea.SuspendLayout()
        Me.PanelRight.SuspendLayout()
        Me.tableLayoutPanel1.SuspendLayout()
        CType(Me.utbXMajorThickness, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkXMajorVisible, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.utbYMajorThickness, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkYMajorVisible, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.utbYMinorThickness, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.utbYMinorInterval, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.utbXMinorInterval, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.utbXMinorThickness, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkXMinorVisible, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkYMinorVisible, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelTop.ClientArea.SuspendLayout()
        Me.PanelTop.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraFormManager1
        '
        Me.UltraFormManager1.Form = Me
        Me.UltraFormManager1.FormStyleSettings.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.StandardWithRibbon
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
        Me.PanelCenter.ClientArea.Controls.Add(Me.ultraCategoryChart1)
        resources.ApplyResources(Me.PanelCenter, "PanelCenter")
        Me.PanelCenter.Name = "PanelCenter"
        '
        'ultraCategoryChart1
        '
        Me.ultraCategoryChart1.BackColor = System.Drawing.Color.White
        Me.ultraCategoryChart1.ChartType = Infragistics.Win.DataVisualization.CategoryChartType.Column
        resources.ApplyResources(Me.ultraCategoryChart1, "ultraCategoryChart1")
        Me.ultraCategoryChart1.ExcludedProperties = New String() {"Dates"}
        Me.ultraCategoryChart1.Name = "ultraCategoryChart1"
        Me.ultraCategoryChart1.XAxisLabel = ""
        Me.ultraCategoryChart1.XAxisMinorInterval = 5.0R
        Me.ultraCategoryChart1.YAxisInterval = 10.0R
        Me.ultraCategoryChart1.YAxisMajorStroke = New Infragistics.Win.DataVisualization.SolidColorBrush(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer)))
        Me.ultraCategoryChart1.YAxisMinorInterval = 1.0R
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
        'tableLayoutPanel1
        '
        Me.tableLayoutPanel1.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.tableLayoutPanel1, "tableLayoutPanel1")
        Me.tableLayoutPanel1.Controls.Add(Me.lblXMajorVisible, 1, 1)
        Me.tableLayoutPanel1.Controls.Add(Me.lblXMajor, 1, 0)
        Me.tableLayoutPanel1.Controls.Add(Me.lblXMajorThickness, 1, 2)
        Me.tableLayoutPanel1.Controls.Add(Me.utbXMajorThickness, 3, 2)
        Me.tableLayoutPanel1.Controls.Add(Me.chkXMajorVisible, 3, 1)
        Me.tableLayoutPanel1.Controls.Add(Me.lblYMinorInterval, 1, 19)
        Me.tableLayoutPanel1.Controls.Add(Me.lblYMinorThickness, 1, 18)
        Me.tableLayoutPanel1.Controls.Add(Me.lblYMinorVisible, 1, 17)
        Me.tableLayoutPanel1.Controls.Add(Me.lblYMinor, 1, 16)
        Me.tableLayoutPanel1.Controls.Add(Me.lblYMajorThickness, 1, 14)
        Me.tableLayoutPanel1.Controls.Add(Me.lblYMajorVisible, 1, 12)
        Me.tableLayoutPanel1.Controls.Add(Me.lblYMajor, 1, 11)
        Me.tableLayoutPanel1.Controls.Add(Me.lblXMiniorInterval, 1, 9)
        Me.tableLayoutPanel1.Controls.Add(Me.lblXMinorThickness, 1, 8)
        Me.tableLayoutPanel1.Controls.Add(Me.lblXMinorVisible, 1, 6)
        Me.tableLayoutPanel1.Controls.Add(Me.lblXMinor, 1, 5)
        Me.tableLayoutPanel1.Controls.Add(Me.utbYMajorThickness, 3, 14)
        Me.tableLayoutPanel1.Controls.Add(Me.chkYMajorVisible, 3, 12)
        Me.tableLayoutPanel1.Controls.Add(Me.utbYMinorThickness, 3, 18)
        Me.tableLayoutPanel1.Controls.Add(Me.utbYMinorInterval, 3, 19)
        Me.tableLayoutPanel1.Controls.Add(Me.utbXMinorInterval, 3, 9)
        Me.tableLayoutPanel1.Controls.Add(Me.utbXMinorThickness, 3, 8)
        Me.tableLayoutPanel1.Controls.Add(Me.chkXMinorVisible, 3, 6)
        Me.tableLayoutPanel1.Controls.Add(Me.chkYMinorVisible, 3, 17)
        Me.tableLayoutPanel1.Name = "tableLayoutPanel1"
        '
        'lblXMajorVisible
        '
        resources.ApplyResources(Me.lblXMajorVisible, "lblXMajorVisible")
        Me.lblXMajorVisible.Name = "lblXMajorVisible"
        '
        'lblXMajor
        '
        resources.ApplyResources(Me.lblXMajor, "lblXMajor")
        Appearance1.FontData.BoldAsString = resources.GetString("resource.BoldAsString")
        Appearance1.FontData.SizeInPoints = CType(resources.GetObject("resource.SizeInPoints"), Single)
        Me.lblXMajor.Appearance = Appearance1
        Me.lblXMajor.Name = "lblXMajor"
        '
        'lblXMajorThickness
        '
        resources.ApplyResources(Me.lblXMajorThickness, "lblXMajorThickness")
        resources.ApplyResources(Appearance2, "Appearance2")
        Me.lblXMajorThickness.Appearance = Appearance2
        Me.lblXMajorThickness.Name = "lblXMajorThickness"
        '
        'utbXMajorThickness
        '
        resources.ApplyResources(Me.utbXMajorThickness, "utbXMajorThickness")
        Me.utbXMajorThickness.Name = "utbXMajorThickness"
        Me.utbXMajorThickness.Padding = New System.Drawing.Size(1, 2)
        Me.utbXMajorThickness.TickmarkSettingsMinor.Visible = Infragistics.Win.DefaultableBoolean.[False]
        Me.utbXMajorThickness.Value = 2
        Me.utbXMajorThickness.ValueObject = CType(2, Object)
        '
        'chkXMajorVisible
        '
        resources.ApplyResources(Appearance3, "Appearance3")
        Me.chkXMajorVisible.Appearance = Appearance3
        resources.ApplyResources(Me.chkXMajorVisible, "chkXMajorVisible")
        Me.chkXMajorVisible.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkXMajorVisible.Name = "chkXMajorVisible"
        '
        'lblYMinorInterval
        '
        resources.ApplyResources(Me.lblYMinorInterval, "lblYMinorInterval")
        Me.lblYMinorInterval.Name = "lblYMinorInterval"
        '
        'lblYMinorThickness
        '
        resources.ApplyResources(Me.lblYMinorThickness, "lblYMinorThickness")
        Me.lblYMinorThickness.Name = "lblYMinorThickness"
        '
        'lblYMinorVisible
        '
        resources.ApplyResources(Me.lblYMinorVisible, "lblYMinorVisible")
        Me.lblYMinorVisible.Name = "lblYMinorVisible"
        '
        'lblYMinor
        '
        resources.ApplyResources(Me.lblYMinor, "lblYMinor")
        Appearance4.FontData.BoldAsString = resources.GetString("resource.BoldAsString1")
        Appearance4.FontData.SizeInPoints = CType(resources.GetObject("resource.SizeInPoints1"), Single)
        Me.lblYMinor.Appearance = Appearance4
        Me.lblYMinor.Name = "lblYMinor"
        '
        'lblYMajorThickness
        '
        resources.ApplyResources(Me.lblYMajorThickness, "lblYMajorThickness")
        Me.lblYMajorThickness.Name = "lblYMajorThickness"
        '
        'lblYMajorVisible
        '
        resources.ApplyResources(Me.lblYMajorVisible, "lblYMajorVisible")
        Me.lblYMajorVisible.Name = "lblYMajorVisible"
        '
        'lblYMajor
        '
        resources.ApplyResources(Me.lblYMajor, "lblYMajor")
        Appearance5.FontData.BoldAsString = resources.GetString("resource.BoldAsString2")
        Appearance5.FontData.SizeInPoints = CType(resources.GetObject("resource.SizeInPoints2"), Single)
        Me.lblYMajor.Appearance = Appearance5
        Me.lblYMajor.Name = "lblYMajor"
        '
        'lblXMiniorInterval
        '
        resources.ApplyResources(Me.lblXMiniorInterval, "lblXMiniorInterval")
        Me.lblXMiniorInterval.Name = "lblXMiniorInterval"
        '
        'lblXMinorThickness
        '
        resources.ApplyResources(Me.lblXMinorThickness, "lblXMinorThickness")
        Me.lblXMinorThickness.Name = "lblXMinorThickness"
        '
        'lblXMinorVisible
        '
        resources.ApplyResources(Me.lblXMinorVisible, "lblXMinorVisible")
        Me.lblXMinorVisible.Name = "lblXMinorVisible"
        '
        'lblXMinor
        '
        resources.ApplyResources(Me.lblXMinor, "lblXMinor")
        Appearance6.FontData.BoldAsString = resources.GetString("resource.BoldAsString3")
        Appearance6.FontData.SizeInPoints = CType(resources.GetObject("resource.SizeInPoints3"), Single)
        Me.lblXMinor.Appearance = Appearance6
        Me.lblXMinor.Name = "lblXMinor"
        '
        'utbYMajorThickness
        '
        resources.ApplyResources(Me.utbYMajorThickness, "utbYMajorThickness")
        Me.utbYMajorThickness.Name = "utbYMajorThickness"
        Me.utbYMajorThickness.Padding = New System.Drawing.Size(1, 2)
        Me.utbYMajorThickness.TickmarkSettingsMinor.Visible = Infragistics.Win.DefaultableBoolean.[False]
        Me.utbYMajorThickness.Value = 2
        Me.utbYMajorThickness.ValueObject = CType(2, Object)
        '
        'chkYMajorVisible
        '
        resources.ApplyResources(Appearance7, "Appearance7")
        Me.chkYMajorVisible.Appearance = Appearance7
        resources.ApplyResources(Me.chkYMajorVisible, "chkYMajorVisible")
        Me.chkYMajorVisible.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkYMajorVisible.Name = "chkYMajorVisible"
        '
        'utbYMinorThickness
        '
        resources.ApplyResources(Me.utbYMinorThickness, "utbYMinorThickness")
        Me.utbYMinorThickness.Name = "utbYMinorThickness"
        Me.utbYMinorThickness.Padding = New System.Drawing.Size(1, 2)
        Me.utbYMinorThickness.TickmarkSettingsMinor.Visible = Infragistics.Win.DefaultableBoolean.[False]
        Me.utbYMinorThickness.Value = 1
        Me.utbYMinorThickness.ValueObject = CType(1, Object)
        '
        'utbYMinorInterval
        '
        resources.ApplyResources(Me.utbYMinorInterval, "utbYMinorInterval")
        Me.utbYMinorInterval.MaxValue = 5
        Me.utbYMinorInterval.MinValue = 1
        Me.utbYMinorInterval.Name = "utbYMinorInterval"
        Me.utbYMinorInterval.Padding = New System.Drawing.Size(1, 2)
        Me.utbYMinorInterval.TickmarkSettingsMinor.Visible = Infragistics.Win.DefaultableBoolean.[False]
        Me.utbYMinorInterval.Value = 1
        Me.utbYMinorInterval.ValueObject = CType(1, Object)
        '
        'utbXMinorInterval
        '
        resources.ApplyResources(Me.utbXMinorInterval, "utbXMinorInterval")
        Me.utbXMinorInterval.MinValue = 1
        Me.utbXMinorInterval.Name = "utbXMinorInterval"
        Me.utbXMinorInterval.Padding = New System.Drawing.Size(1, 2)
        Me.utbXMinorInterval.TickmarkSettingsMinor.Visible = Infragistics.Win.DefaultableBoolean.[False]
        Me.utbXMinorInterval.Value = 5
        Me.utbXMinorInterval.ValueObject = CType(5, Object)
        '
        'utbXMinorThickness
        '
        resources.ApplyResources(Me.utbXMinorThickness, "utbXMinorThickness")
        Me.utbXMinorThickness.Name = "utbXMinorThickness"
        Me.utbXMinorThickness.Padding = New System.Drawing.Size(1, 2)
        Me.utbXMinorThickness.TickmarkSettingsMinor.Visible = Infragistics.Win.DefaultableBoolean.[False]
        Me.utbXMinorThickness.Value = 1
        Me.utbXMinorThickness.ValueObject = CType(1, Object)
        '
        'chkXMinorVisible
        '
        resources.ApplyResources(Appearance8, "Appearance8")
        Me.chkXMinorVisible.Appearance = Appearance8
        resources.ApplyResources(Me.chkXMinorVisible, "chkXMinorVisible")
        Me.chkXMinorVisible.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkXMinorVisible.Name = "chkXMinorVisible"
        '
        'chkYMinorVisible
        '
        resources.ApplyResources(Appearance9, "Appearance9")
        Me.chkYMinorVisible.Appearance = Appearance9
        resources.ApplyResources(Me.chkYMinorVisible, "chkYMinorVisible")
        Me.chkYMinorVisible.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkYMinorVisible.Name = "chkYMinorVisible"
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
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainPanel.ClientArea.ResumeLayout(False)
        Me.MainPanel.ResumeLayout(False)
        Me.PanelCenter.ClientArea.ResumeLayout(False)
        Me.PanelCenter.ResumeLayout(False)
        CType(Me.ultraCategoryChart1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelRight.ClientArea.ResumeLayout(False)
        Me.PanelRight.ResumeLayout(False)
        Me.tableLayoutPanel1.ResumeLayout(False)
        Me.tableLayoutPanel1.PerformLayout()
        CType(Me.utbXMajorThickness, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkXMajorVisible, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.utbYMajorThickness, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkYMajorVisible, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.utbYMinorThickness, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.utbYMinorInterval, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.utbXMinorInterval, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.utbXMinorThickness, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkXMinorVisible, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkYMinorVisible, System.ComponentModel.ISupportInitialize).EndInit()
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

    Private WithEvents ultraCategoryChart1 As Infragistics.Win.DataVisualization.UltraCategoryChart
    Private WithEvents tableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Private WithEvents lblXMajorVisible As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblXMajor As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblXMajorThickness As Infragistics.Win.Misc.UltraLabel
    Private WithEvents utbXMajorThickness As Infragistics.Win.UltraWinEditors.UltraTrackBar
    Private WithEvents chkXMajorVisible As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Private WithEvents lblYMinorInterval As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblYMinorThickness As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblYMinorVisible As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblYMinor As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblYMajorThickness As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblYMajorVisible As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblYMajor As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblXMiniorInterval As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblXMinorThickness As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblXMinorVisible As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblXMinor As Infragistics.Win.Misc.UltraLabel
    Private WithEvents utbYMajorThickness As Infragistics.Win.UltraWinEditors.UltraTrackBar
    Private WithEvents chkYMajorVisible As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Private WithEvents utbYMinorThickness As Infragistics.Win.UltraWinEditors.UltraTrackBar
    Private WithEvents utbYMinorInterval As Infragistics.Win.UltraWinEditors.UltraTrackBar
    Private WithEvents utbXMinorInterval As Infragistics.Win.UltraWinEditors.UltraTrackBar
    Private WithEvents utbXMinorThickness As Infragistics.Win.UltraWinEditors.UltraTrackBar
    Private WithEvents chkXMinorVisible As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Private WithEvents chkYMinorVisible As Infragistics.Win.UltraWinEditors.UltraCheckEditor
End Class
