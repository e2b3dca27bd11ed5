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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SamplesForm))
        Dim UltraTab181 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab17 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab16 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab18 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab19 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Me.ultraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.uzpDay = New Infragistics.Win.Misc.UltraZoomPanel()
        Me.ultraDayView1 = New Infragistics.Win.UltraWinSchedule.UltraDayView()
        Me.ultraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.uzpWeek = New Infragistics.Win.Misc.UltraZoomPanel()
        Me.ultraWeekView1 = New Infragistics.Win.UltraWinSchedule.UltraWeekView()
        Me.ultraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.uzpMonth = New Infragistics.Win.Misc.UltraZoomPanel()
        Me.ultraMonthViewSingle1 = New Infragistics.Win.UltraWinSchedule.UltraMonthViewSingle()
        Me.ultraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.uzpGrid = New Infragistics.Win.Misc.UltraZoomPanel()
        Me.ugdMyGrid = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.ultraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.utcSchedule = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.ultraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.ultraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.uzpTree = New Infragistics.Win.Misc.UltraZoomPanel()
        Me.utMyTree = New Infragistics.Win.UltraWinTree.UltraTree()
        Me.UltraFormManager1 = New Infragistics.Win.UltraWinForm.UltraFormManager(Me.components)
        Me._Form1_UltraFormManager_Dock_Area_Left = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._Form1_UltraFormManager_Dock_Area_Right = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._Form1_UltraFormManager_Dock_Area_Top = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._Form1_UltraFormManager_Dock_Area_Bottom = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me.MainPanel = New Infragistics.Win.Misc.UltraPanel()
        Me.PanelCenter = New Infragistics.Win.Misc.UltraPanel()
        Me.utcMain = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.ultraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.SplitterRight = New Infragistics.Win.Misc.UltraSplitter()
        Me.PanelRight = New Infragistics.Win.Misc.UltraPanel()
        Me.tlpSettingsPanel = New System.Windows.Forms.TableLayoutPanel()
        Me.ulbMaxZoom = New Infragistics.Win.Misc.UltraLabel()
        Me.ulbMajorZoom = New Infragistics.Win.Misc.UltraLabel()
        Me.ulbMinorZoom = New Infragistics.Win.Misc.UltraLabel()
        Me.uneMaxZoom = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.uneMajorZoom = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.uneMinorZoom = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.uceMouseWheel = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.ulbZoomFactor = New Infragistics.Win.Misc.UltraLabel()
        Me.utbZoomFactor = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
        Me.ulbAllowMouseWheel = New Infragistics.Win.Misc.UltraLabel()
        Me.ulbAllowDragPanning = New Infragistics.Win.Misc.UltraLabel()
        Me.uceDragPan = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.SplitterTop = New Infragistics.Win.Misc.UltraSplitter()
        Me.PanelTop = New Infragistics.Win.Misc.UltraPanel()
        Me.sampleInfo = New Infragistics.Extension.SampleInfoControl()
        Me.ultraTabPageControl4.SuspendLayout()
        CType(Me.uzpDay, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uzpDay.ClientArea.SuspendLayout()
        Me.uzpDay.SuspendLayout()
        CType(Me.ultraDayView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraTabPageControl5.SuspendLayout()
        CType(Me.uzpWeek, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uzpWeek.ClientArea.SuspendLayout()
        Me.uzpWeek.SuspendLayout()
        CType(Me.ultraWeekView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraTabPageControl6.SuspendLayout()
        CType(Me.uzpMonth, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uzpMonth.ClientArea.SuspendLayout()
        Me.uzpMonth.SuspendLayout()
        CType(Me.ultraMonthViewSingle1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraTabPageControl1.SuspendLayout()
        CType(Me.uzpGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uzpGrid.ClientArea.SuspendLayout()
        Me.uzpGrid.SuspendLayout()
        CType(Me.ugdMyGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraTabPageControl2.SuspendLayout()
        CType(Me.utcSchedule, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.utcSchedule.SuspendLayout()
        Me.ultraTabPageControl3.SuspendLayout()
        CType(Me.uzpTree, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uzpTree.ClientArea.SuspendLayout()
        Me.uzpTree.SuspendLayout()
        CType(Me.utMyTree, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainPanel.ClientArea.SuspendLayout()
        Me.MainPanel.SuspendLayout()
        Me.PanelCenter.ClientArea.SuspendLayout()
        Me.PanelCenter.SuspendLayout()
        CType(Me.utcMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.utcMain.SuspendLayout()
        Me.PanelRight.ClientArea.SuspendLayout()
        Me.PanelRight.SuspendLayout()
        Me.tlpSettingsPanel.SuspendLayout()
        CType(Me.uneMaxZoom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uneMajorZoom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uneMinorZoom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uceMouseWheel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.utbZoomFactor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uceDragPan, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelTop.ClientArea.SuspendLayout()
        Me.PanelTop.SuspendLayout()
        Me.SuspendLayout()
        '
        'ultraTabPageControl4
        '
        Me.ultraTabPageControl4.Controls.Add(Me.uzpDay)
        resources.ApplyResources(Me.ultraTabPageControl4, "ultraTabPageControl4")
        Me.ultraTabPageControl4.Name = "ultraTabPageControl4"
        '
        'uzpDay
        '
        '
        'uzpDay.ClientArea
        '
        Me.uzpDay.ClientArea.Controls.Add(Me.ultraDayView1)
        resources.ApplyResources(Me.uzpDay, "uzpDay")
        Me.uzpDay.Name = "uzpDay"
        '
        'ultraDayView1
        '
        resources.ApplyResources(Me.ultraDayView1, "ultraDayView1")
        Me.ultraDayView1.Name = "ultraDayView1"
        '
        'ultraTabPageControl5
        '
        Me.ultraTabPageControl5.Controls.Add(Me.uzpWeek)
        resources.ApplyResources(Me.ultraTabPageControl5, "ultraTabPageControl5")
        Me.ultraTabPageControl5.Name = "ultraTabPageControl5"
        '
        'uzpWeek
        '
        '
        'uzpWeek.ClientArea
        '
        Me.uzpWeek.ClientArea.Controls.Add(Me.ultraWeekView1)
        resources.ApplyResources(Me.uzpWeek, "uzpWeek")
        Me.uzpWeek.Name = "uzpWeek"
        '
        'ultraWeekView1
        '
        resources.ApplyResources(Me.ultraWeekView1, "ultraWeekView1")
        Me.ultraWeekView1.Name = "ultraWeekView1"
        '
        'ultraTabPageControl6
        '
        Me.ultraTabPageControl6.Controls.Add(Me.uzpMonth)
        resources.ApplyResources(Me.ultraTabPageControl6, "ultraTabPageControl6")
        Me.ultraTabPageControl6.Name = "ultraTabPageControl6"
        '
        'uzpMonth
        '
        '
        'uzpMonth.ClientArea
        '
        Me.uzpMonth.ClientArea.Controls.Add(Me.ultraMonthViewSingle1)
        resources.ApplyResources(Me.uzpMonth, "uzpMonth")
        Me.uzpMonth.Name = "uzpMonth"
        '
        'ultraMonthViewSingle1
        '
        resources.ApplyResources(Me.ultraMonthViewSingle1, "ultraMonthViewSingle1")
        Me.ultraMonthViewSingle1.Name = "ultraMonthViewSingle1"
        '
        'ultraTabPageControl1
        '
        Me.ultraTabPageControl1.Controls.Add(Me.uzpGrid)
        resources.ApplyResources(Me.ultraTabPageControl1, "ultraTabPageControl1")
        Me.ultraTabPageControl1.Name = "ultraTabPageControl1"
        '
        'uzpGrid
        '
        '
        'uzpGrid.ClientArea
        '
        Me.uzpGrid.ClientArea.Controls.Add(Me.ugdMyGrid)
        resources.ApplyResources(Me.uzpGrid, "uzpGrid")
        Me.uzpGrid.Name = "uzpGrid"
        '
        'ugdMyGrid
        '
        resources.ApplyResources(Me.ugdMyGrid, "ugdMyGrid")
        Me.ugdMyGrid.Name = "ugdMyGrid"
        '
        'ultraTabPageControl2
        '
        Me.ultraTabPageControl2.Controls.Add(Me.utcSchedule)
        resources.ApplyResources(Me.ultraTabPageControl2, "ultraTabPageControl2")
        Me.ultraTabPageControl2.Name = "ultraTabPageControl2"
        '
        'utcSchedule
        '
        Me.utcSchedule.Controls.Add(Me.ultraTabSharedControlsPage2)
        Me.utcSchedule.Controls.Add(Me.ultraTabPageControl4)
        Me.utcSchedule.Controls.Add(Me.ultraTabPageControl5)
        Me.utcSchedule.Controls.Add(Me.ultraTabPageControl6)
        resources.ApplyResources(Me.utcSchedule, "utcSchedule")
        Me.utcSchedule.Name = "utcSchedule"
        Me.utcSchedule.SharedControlsPage = Me.ultraTabSharedControlsPage2
        Me.utcSchedule.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.RightTop
        UltraTab181.Key = "UltraDayView"
        UltraTab181.TabPage = Me.ultraTabPageControl4
        resources.ApplyResources(UltraTab181, "ultraTab4")
        UltraTab181.ForceApplyResources = ""
        UltraTab17.Key = "UltraWeekView"
        UltraTab17.TabPage = Me.ultraTabPageControl5
        resources.ApplyResources(UltraTab17, "ultraTab5")
        UltraTab17.ForceApplyResources = ""
        UltraTab16.Key = "UltraMonthView"
        UltraTab16.TabPage = Me.ultraTabPageControl6
        resources.ApplyResources(UltraTab16, "ultraTab6")
        UltraTab16.ForceApplyResources = ""
        Me.utcSchedule.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab181, UltraTab17, UltraTab16})
        '
        'ultraTabSharedControlsPage2
        '
        resources.ApplyResources(Me.ultraTabSharedControlsPage2, "ultraTabSharedControlsPage2")
        Me.ultraTabSharedControlsPage2.Name = "ultraTabSharedControlsPage2"
        '
        'ultraTabPageControl3
        '
        Me.ultraTabPageControl3.Controls.Add(Me.uzpTree)
        resources.ApplyResources(Me.ultraTabPageControl3, "ultraTabPageControl3")
        Me.ultraTabPageControl3.Name = "ultraTabPageControl3"
        '
        'uzpTree
        '
        '
        'uzpTree.ClientArea
        '
        Me.uzpTree.ClientArea.Controls.Add(Me.utMyTree)
        resources.ApplyResources(Me.uzpTree, "uzpTree")
        Me.uzpTree.Name = "uzpTree"
        '
        'utMyTree
        '
        resources.ApplyResources(Me.utMyTree, "utMyTree")
        Me.utMyTree.Name = "utMyTree"
        '
        'UltraFormManager1
        '
        Me.UltraFormManager1.Form = Me
        Me.UltraFormManager1.FormStyleSettings.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.RoundedTop
        Me.UltraFormManager1.FormStyleSettings.Style = Infragistics.Win.UltraWinForm.UltraFormStyle.Glossy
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
        Me.PanelCenter.ClientArea.Controls.Add(Me.utcMain)
        resources.ApplyResources(Me.PanelCenter, "PanelCenter")
        Me.PanelCenter.Name = "PanelCenter"
        '
        'utcMain
        '
        Me.utcMain.Controls.Add(Me.ultraTabSharedControlsPage1)
        Me.utcMain.Controls.Add(Me.ultraTabPageControl1)
        Me.utcMain.Controls.Add(Me.ultraTabPageControl2)
        Me.utcMain.Controls.Add(Me.ultraTabPageControl3)
        resources.ApplyResources(Me.utcMain, "utcMain")
        Me.utcMain.Name = "utcMain"
        Me.utcMain.SharedControlsPage = Me.ultraTabSharedControlsPage1
        UltraTab1.Key = "UltraGrid"
        UltraTab1.TabPage = Me.ultraTabPageControl1
        resources.ApplyResources(UltraTab1, "ultraTab1")
        UltraTab1.ForceApplyResources = ""
        UltraTab18.Key = "UltraSchedule"
        UltraTab18.TabPage = Me.ultraTabPageControl2
        resources.ApplyResources(UltraTab18, "ultraTab2")
        UltraTab18.ForceApplyResources = ""
        UltraTab19.Key = "UltraTree"
        UltraTab19.TabPage = Me.ultraTabPageControl3
        resources.ApplyResources(UltraTab19, "ultraTab3")
        UltraTab19.ForceApplyResources = ""
        Me.utcMain.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab18, UltraTab19})
        '
        'ultraTabSharedControlsPage1
        '
        resources.ApplyResources(Me.ultraTabSharedControlsPage1, "ultraTabSharedControlsPage1")
        Me.ultraTabSharedControlsPage1.Name = "ultraTabSharedControlsPage1"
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
        Me.PanelRight.ClientArea.Controls.Add(Me.tlpSettingsPanel)
        resources.ApplyResources(Me.PanelRight, "PanelRight")
        Me.PanelRight.Name = "PanelRight"
        '
        'tlpSettingsPanel
        '
        Me.tlpSettingsPanel.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.tlpSettingsPanel, "tlpSettingsPanel")
        Me.tlpSettingsPanel.Controls.Add(Me.ulbMaxZoom, 1, 1)
        Me.tlpSettingsPanel.Controls.Add(Me.ulbMajorZoom, 1, 3)
        Me.tlpSettingsPanel.Controls.Add(Me.ulbMinorZoom, 1, 5)
        Me.tlpSettingsPanel.Controls.Add(Me.uneMaxZoom, 3, 1)
        Me.tlpSettingsPanel.Controls.Add(Me.uneMajorZoom, 3, 3)
        Me.tlpSettingsPanel.Controls.Add(Me.uneMinorZoom, 3, 5)
        Me.tlpSettingsPanel.Controls.Add(Me.uceMouseWheel, 3, 8)
        Me.tlpSettingsPanel.Controls.Add(Me.ulbZoomFactor, 1, 15)
        Me.tlpSettingsPanel.Controls.Add(Me.utbZoomFactor, 3, 15)
        Me.tlpSettingsPanel.Controls.Add(Me.ulbAllowMouseWheel, 1, 8)
        Me.tlpSettingsPanel.Controls.Add(Me.ulbAllowDragPanning, 1, 12)
        Me.tlpSettingsPanel.Controls.Add(Me.uceDragPan, 3, 12)
        Me.tlpSettingsPanel.Name = "tlpSettingsPanel"
        '
        'ulbMaxZoom
        '
        resources.ApplyResources(Me.ulbMaxZoom, "ulbMaxZoom")
        Me.ulbMaxZoom.Name = "ulbMaxZoom"
        '
        'ulbMajorZoom
        '
        resources.ApplyResources(Me.ulbMajorZoom, "ulbMajorZoom")
        Me.ulbMajorZoom.Name = "ulbMajorZoom"
        '
        'ulbMinorZoom
        '
        resources.ApplyResources(Me.ulbMinorZoom, "ulbMinorZoom")
        Me.ulbMinorZoom.Name = "ulbMinorZoom"
        '
        'uneMaxZoom
        '
        resources.ApplyResources(Me.uneMaxZoom, "uneMaxZoom")
        Me.uneMaxZoom.Name = "uneMaxZoom"
        '
        'uneMajorZoom
        '
        resources.ApplyResources(Me.uneMajorZoom, "uneMajorZoom")
        Me.uneMajorZoom.Name = "uneMajorZoom"
        '
        'uneMinorZoom
        '
        resources.ApplyResources(Me.uneMinorZoom, "uneMinorZoom")
        Me.uneMinorZoom.Name = "uneMinorZoom"
        '
        'uceMouseWheel
        '
        resources.ApplyResources(Me.uceMouseWheel, "uceMouseWheel")
        Me.uceMouseWheel.Name = "uceMouseWheel"
        '
        'ulbZoomFactor
        '
        resources.ApplyResources(Me.ulbZoomFactor, "ulbZoomFactor")
        Me.ulbZoomFactor.Name = "ulbZoomFactor"
        '
        'utbZoomFactor
        '
        resources.ApplyResources(Me.utbZoomFactor, "utbZoomFactor")
        Me.utbZoomFactor.ButtonSettings.ButtonSize = New System.Drawing.Size(10, 10)
        Me.utbZoomFactor.ButtonSettings.ShowIncrementButtons = Infragistics.Win.DefaultableBoolean.[True]
        Me.utbZoomFactor.Name = "utbZoomFactor"
        Me.utbZoomFactor.TickmarkSettingsMajor.Visible = Infragistics.Win.DefaultableBoolean.[False]
        Me.utbZoomFactor.TickmarkSettingsMinor.Visible = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ulbAllowMouseWheel
        '
        resources.ApplyResources(Me.ulbAllowMouseWheel, "ulbAllowMouseWheel")
        Me.ulbAllowMouseWheel.Name = "ulbAllowMouseWheel"
        '
        'ulbAllowDragPanning
        '
        resources.ApplyResources(Me.ulbAllowDragPanning, "ulbAllowDragPanning")
        Me.ulbAllowDragPanning.Name = "ulbAllowDragPanning"
        '
        'uceDragPan
        '
        resources.ApplyResources(Me.uceDragPan, "uceDragPan")
        Me.uceDragPan.Name = "uceDragPan"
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
        'SamplesForm
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.Controls.Add(Me.MainPanel)
        Me.Controls.Add(Me._Form1_UltraFormManager_Dock_Area_Left)
        Me.Controls.Add(Me._Form1_UltraFormManager_Dock_Area_Right)
        Me.Controls.Add(Me._Form1_UltraFormManager_Dock_Area_Top)
        Me.Controls.Add(Me._Form1_UltraFormManager_Dock_Area_Bottom)
        Me.Name = "SamplesForm"
        Me.ultraTabPageControl4.ResumeLayout(False)
        Me.uzpDay.ClientArea.ResumeLayout(False)
        CType(Me.uzpDay, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uzpDay.ResumeLayout(False)
        CType(Me.ultraDayView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraTabPageControl5.ResumeLayout(False)
        Me.uzpWeek.ClientArea.ResumeLayout(False)
        CType(Me.uzpWeek, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uzpWeek.ResumeLayout(False)
        CType(Me.ultraWeekView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraTabPageControl6.ResumeLayout(False)
        Me.uzpMonth.ClientArea.ResumeLayout(False)
        CType(Me.uzpMonth, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uzpMonth.ResumeLayout(False)
        CType(Me.ultraMonthViewSingle1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraTabPageControl1.ResumeLayout(False)
        Me.uzpGrid.ClientArea.ResumeLayout(False)
        CType(Me.uzpGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uzpGrid.ResumeLayout(False)
        CType(Me.ugdMyGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraTabPageControl2.ResumeLayout(False)
        CType(Me.utcSchedule, System.ComponentModel.ISupportInitialize).EndInit()
        Me.utcSchedule.ResumeLayout(False)
        Me.ultraTabPageControl3.ResumeLayout(False)
        Me.uzpTree.ClientArea.ResumeLayout(False)
        CType(Me.uzpTree, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uzpTree.ResumeLayout(False)
        CType(Me.utMyTree, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainPanel.ClientArea.ResumeLayout(False)
        Me.MainPanel.ResumeLayout(False)
        Me.PanelCenter.ClientArea.ResumeLayout(False)
        Me.PanelCenter.ResumeLayout(False)
        CType(Me.utcMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.utcMain.ResumeLayout(False)
        Me.PanelRight.ClientArea.ResumeLayout(False)
        Me.PanelRight.ResumeLayout(False)
        Me.tlpSettingsPanel.ResumeLayout(False)
        Me.tlpSettingsPanel.PerformLayout()
        CType(Me.uneMaxZoom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uneMajorZoom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uneMinorZoom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uceMouseWheel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.utbZoomFactor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uceDragPan, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents sampleInfo As Infragistics.Extension.SampleInfoControl 'The information on the top of the sample
    Private WithEvents utcMain As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Private WithEvents ultraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Private WithEvents ultraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Private WithEvents uzpGrid As Infragistics.Win.Misc.UltraZoomPanel
    Private WithEvents ugdMyGrid As Infragistics.Win.UltraWinGrid.UltraGrid
    Private WithEvents ultraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Private WithEvents ultraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Private WithEvents uzpTree As Infragistics.Win.Misc.UltraZoomPanel
    Private WithEvents utMyTree As Infragistics.Win.UltraWinTree.UltraTree
    Private WithEvents tlpSettingsPanel As System.Windows.Forms.TableLayoutPanel
    Private WithEvents ulbMaxZoom As Infragistics.Win.Misc.UltraLabel
    Private WithEvents ulbMajorZoom As Infragistics.Win.Misc.UltraLabel
    Private WithEvents ulbMinorZoom As Infragistics.Win.Misc.UltraLabel
    Private WithEvents uneMaxZoom As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Private WithEvents uneMajorZoom As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Private WithEvents uneMinorZoom As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Private WithEvents uceMouseWheel As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Private WithEvents ulbZoomFactor As Infragistics.Win.Misc.UltraLabel
    Private WithEvents utbZoomFactor As Infragistics.Win.UltraWinEditors.UltraTrackBar
    Private WithEvents ulbAllowMouseWheel As Infragistics.Win.Misc.UltraLabel
    Private WithEvents ulbAllowDragPanning As Infragistics.Win.Misc.UltraLabel
    Private WithEvents uceDragPan As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Private WithEvents utcSchedule As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Private WithEvents ultraTabSharedControlsPage2 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Private WithEvents ultraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Private WithEvents uzpDay As Infragistics.Win.Misc.UltraZoomPanel
    Private WithEvents ultraDayView1 As Infragistics.Win.UltraWinSchedule.UltraDayView
    Private WithEvents ultraTabPageControl5 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Private WithEvents uzpWeek As Infragistics.Win.Misc.UltraZoomPanel
    Private WithEvents ultraWeekView1 As Infragistics.Win.UltraWinSchedule.UltraWeekView
    Private WithEvents ultraTabPageControl6 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Private WithEvents uzpMonth As Infragistics.Win.Misc.UltraZoomPanel
    Private WithEvents ultraMonthViewSingle1 As Infragistics.Win.UltraWinSchedule.UltraMonthViewSingle
End Class
