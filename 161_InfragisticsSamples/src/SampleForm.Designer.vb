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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SampleForm))
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim EllipseBottom As Infragistics.Win.UltraWinCarousel.CarouselPath = New Infragistics.Win.UltraWinCarousel.CarouselPath("EllipseBottom", New System.Drawing.PointF() {CType(resources.GetObject("ultraCarousel1.Path"), System.Drawing.PointF), CType(resources.GetObject("ultraCarousel1.Path1"), System.Drawing.PointF), CType(resources.GetObject("ultraCarousel1.Path2"), System.Drawing.PointF), CType(resources.GetObject("ultraCarousel1.Path3"), System.Drawing.PointF), CType(resources.GetObject("ultraCarousel1.Path4"), System.Drawing.PointF), CType(resources.GetObject("ultraCarousel1.Path5"), System.Drawing.PointF), CType(resources.GetObject("ultraCarousel1.Path6"), System.Drawing.PointF), CType(resources.GetObject("ultraCarousel1.Path7"), System.Drawing.PointF), CType(resources.GetObject("ultraCarousel1.Path8"), System.Drawing.PointF), CType(resources.GetObject("ultraCarousel1.Path9"), System.Drawing.PointF), CType(resources.GetObject("ultraCarousel1.Path10"), System.Drawing.PointF), CType(resources.GetObject("ultraCarousel1.Path11"), System.Drawing.PointF), CType(resources.GetObject("ultraCarousel1.Path12"), System.Drawing.PointF)}, New Byte() {CType(0, Byte), CType(3, Byte), CType(3, Byte), CType(3, Byte), CType(3, Byte), CType(3, Byte), CType(3, Byte), CType(3, Byte), CType(3, Byte), CType(3, Byte), CType(3, Byte), CType(3, Byte), CType(131, Byte)})
        Me.ultraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.lblPathOpacity = New Infragistics.Win.Misc.UltraLabel()
        Me.cmbPathOpacity = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.lblPathScaling = New Infragistics.Win.Misc.UltraLabel()
        Me.cmbPathScaling = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.numPathThickness = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblItemPath = New Infragistics.Win.Misc.UltraLabel()
        Me.cmbItemPath = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.lblPathThickness = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.lblAll = New Infragistics.Win.Misc.UltraLabel()
        Me.numPathMarginAll = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblRight = New Infragistics.Win.Misc.UltraLabel()
        Me.numPathMarginRight = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblLeft = New Infragistics.Win.Misc.UltraLabel()
        Me.numPathMarginLeft = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblBottom = New Infragistics.Win.Misc.UltraLabel()
        Me.numPathMarginBottom = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblTop = New Infragistics.Win.Misc.UltraLabel()
        Me.numPathMarginTop = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.sampleInfo = New Infragistics.Extension.SampleInfoControl()
        Me.ultraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.ultraTabControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.SplitterRight = New Infragistics.Win.Misc.UltraSplitter()
        Me.PanelRight = New Infragistics.Win.Misc.UltraPanel()
        Me.MainPanel = New Infragistics.Win.Misc.UltraPanel()
        Me.PanelCenter = New Infragistics.Win.Misc.UltraPanel()
        Me.ultraCarousel1 = New Infragistics.Win.UltraWinCarousel.UltraCarousel()
        Me.SplitterTop = New Infragistics.Win.Misc.UltraSplitter()
        Me.PanelTop = New Infragistics.Win.Misc.UltraPanel()
        Me._CardView_UltraFormManager_Dock_Area_Top = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me.ultraFormManager1 = New Infragistics.Win.UltraWinForm.UltraFormManager(Me.components)
        Me._CardView_UltraFormManager_Dock_Area_Bottom = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._CardView_UltraFormManager_Dock_Area_Left = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._CardView_UltraFormManager_Dock_Area_Right = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me.ultraTouchProvider1 = New Infragistics.Win.Touch.UltraTouchProvider(Me.components)
        Me.ultraTabPageControl1.SuspendLayout()
        CType(Me.cmbPathOpacity, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPathScaling, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numPathThickness, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbItemPath, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraTabPageControl2.SuspendLayout()
        CType(Me.numPathMarginAll, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numPathMarginRight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numPathMarginLeft, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numPathMarginBottom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numPathMarginTop, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraTabControl1.SuspendLayout()
        Me.PanelRight.ClientArea.SuspendLayout()
        Me.PanelRight.SuspendLayout()
        Me.MainPanel.ClientArea.SuspendLayout()
        Me.MainPanel.SuspendLayout()
        Me.PanelCenter.ClientArea.SuspendLayout()
        Me.PanelCenter.SuspendLayout()
        CType(Me.ultraCarousel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelTop.ClientArea.SuspendLayout()
        Me.PanelTop.SuspendLayout()
        CType(Me.ultraFormManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraTouchProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ultraTabPageControl1
        '
        Me.ultraTabPageControl1.Controls.Add(Me.lblPathOpacity)
        Me.ultraTabPageControl1.Controls.Add(Me.cmbPathOpacity)
        Me.ultraTabPageControl1.Controls.Add(Me.lblPathScaling)
        Me.ultraTabPageControl1.Controls.Add(Me.cmbPathScaling)
        Me.ultraTabPageControl1.Controls.Add(Me.numPathThickness)
        Me.ultraTabPageControl1.Controls.Add(Me.lblItemPath)
        Me.ultraTabPageControl1.Controls.Add(Me.cmbItemPath)
        Me.ultraTabPageControl1.Controls.Add(Me.lblPathThickness)
        resources.ApplyResources(Me.ultraTabPageControl1, "ultraTabPageControl1")
        Me.ultraTabPageControl1.Name = "ultraTabPageControl1"
        '
        'lblPathOpacity
        '
        resources.ApplyResources(Appearance1, "Appearance1")
        Me.lblPathOpacity.Appearance = Appearance1
        resources.ApplyResources(Me.lblPathOpacity, "lblPathOpacity")
        Me.lblPathOpacity.Name = "lblPathOpacity"
        '
        'cmbPathOpacity
        '
        Me.cmbPathOpacity.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        resources.ApplyResources(Me.cmbPathOpacity, "cmbPathOpacity")
        Me.cmbPathOpacity.Name = "cmbPathOpacity"
        '
        'lblPathScaling
        '
        resources.ApplyResources(Appearance2, "Appearance2")
        Me.lblPathScaling.Appearance = Appearance2
        resources.ApplyResources(Me.lblPathScaling, "lblPathScaling")
        Me.lblPathScaling.Name = "lblPathScaling"
        '
        'cmbPathScaling
        '
        Me.cmbPathScaling.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        resources.ApplyResources(Me.cmbPathScaling, "cmbPathScaling")
        Me.cmbPathScaling.Name = "cmbPathScaling"
        '
        'numPathThickness
        '
        resources.ApplyResources(Me.numPathThickness, "numPathThickness")
        Me.numPathThickness.MaxValue = 20
        Me.numPathThickness.MinValue = 1
        Me.numPathThickness.Name = "numPathThickness"
        Me.numPathThickness.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.numPathThickness.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.numPathThickness.Value = 1
        '
        'lblItemPath
        '
        resources.ApplyResources(Appearance3, "Appearance3")
        Me.lblItemPath.Appearance = Appearance3
        resources.ApplyResources(Me.lblItemPath, "lblItemPath")
        Me.lblItemPath.Name = "lblItemPath"
        '
        'cmbItemPath
        '
        Me.cmbItemPath.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        resources.ApplyResources(Me.cmbItemPath, "cmbItemPath")
        Me.cmbItemPath.Name = "cmbItemPath"
        '
        'lblPathThickness
        '
        resources.ApplyResources(Appearance4, "Appearance4")
        Me.lblPathThickness.Appearance = Appearance4
        resources.ApplyResources(Me.lblPathThickness, "lblPathThickness")
        Me.lblPathThickness.Name = "lblPathThickness"
        '
        'ultraTabPageControl2
        '
        Me.ultraTabPageControl2.Controls.Add(Me.lblAll)
        Me.ultraTabPageControl2.Controls.Add(Me.numPathMarginAll)
        Me.ultraTabPageControl2.Controls.Add(Me.lblRight)
        Me.ultraTabPageControl2.Controls.Add(Me.numPathMarginRight)
        Me.ultraTabPageControl2.Controls.Add(Me.lblLeft)
        Me.ultraTabPageControl2.Controls.Add(Me.numPathMarginLeft)
        Me.ultraTabPageControl2.Controls.Add(Me.lblBottom)
        Me.ultraTabPageControl2.Controls.Add(Me.numPathMarginBottom)
        Me.ultraTabPageControl2.Controls.Add(Me.lblTop)
        Me.ultraTabPageControl2.Controls.Add(Me.numPathMarginTop)
        resources.ApplyResources(Me.ultraTabPageControl2, "ultraTabPageControl2")
        Me.ultraTabPageControl2.Name = "ultraTabPageControl2"
        '
        'lblAll
        '
        resources.ApplyResources(Appearance5, "Appearance5")
        Me.lblAll.Appearance = Appearance5
        resources.ApplyResources(Me.lblAll, "lblAll")
        Me.lblAll.Name = "lblAll"
        '
        'numPathMarginAll
        '
        resources.ApplyResources(Me.numPathMarginAll, "numPathMarginAll")
        Me.numPathMarginAll.MaxValue = 20
        Me.numPathMarginAll.MinValue = 0
        Me.numPathMarginAll.Name = "numPathMarginAll"
        Me.numPathMarginAll.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.numPathMarginAll.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.numPathMarginAll.Value = 1
        '
        'lblRight
        '
        resources.ApplyResources(Appearance6, "Appearance6")
        Me.lblRight.Appearance = Appearance6
        resources.ApplyResources(Me.lblRight, "lblRight")
        Me.lblRight.Name = "lblRight"
        '
        'numPathMarginRight
        '
        resources.ApplyResources(Me.numPathMarginRight, "numPathMarginRight")
        Me.numPathMarginRight.MaxValue = 20
        Me.numPathMarginRight.MinValue = 0
        Me.numPathMarginRight.Name = "numPathMarginRight"
        Me.numPathMarginRight.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.numPathMarginRight.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.numPathMarginRight.Value = 1
        '
        'lblLeft
        '
        resources.ApplyResources(Appearance7, "Appearance7")
        Me.lblLeft.Appearance = Appearance7
        resources.ApplyResources(Me.lblLeft, "lblLeft")
        Me.lblLeft.Name = "lblLeft"
        '
        'numPathMarginLeft
        '
        resources.ApplyResources(Me.numPathMarginLeft, "numPathMarginLeft")
        Me.numPathMarginLeft.MaxValue = 20
        Me.numPathMarginLeft.MinValue = 0
        Me.numPathMarginLeft.Name = "numPathMarginLeft"
        Me.numPathMarginLeft.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.numPathMarginLeft.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.numPathMarginLeft.Value = 1
        '
        'lblBottom
        '
        resources.ApplyResources(Appearance8, "Appearance8")
        Me.lblBottom.Appearance = Appearance8
        resources.ApplyResources(Me.lblBottom, "lblBottom")
        Me.lblBottom.Name = "lblBottom"
        '
        'numPathMarginBottom
        '
        resources.ApplyResources(Me.numPathMarginBottom, "numPathMarginBottom")
        Me.numPathMarginBottom.MaxValue = 20
        Me.numPathMarginBottom.MinValue = 0
        Me.numPathMarginBottom.Name = "numPathMarginBottom"
        Me.numPathMarginBottom.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.numPathMarginBottom.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.numPathMarginBottom.Value = 1
        '
        'lblTop
        '
        resources.ApplyResources(Appearance9, "Appearance9")
        Me.lblTop.Appearance = Appearance9
        resources.ApplyResources(Me.lblTop, "lblTop")
        Me.lblTop.Name = "lblTop"
        '
        'numPathMarginTop
        '
        resources.ApplyResources(Me.numPathMarginTop, "numPathMarginTop")
        Me.numPathMarginTop.MaxValue = 20
        Me.numPathMarginTop.MinValue = 0
        Me.numPathMarginTop.Name = "numPathMarginTop"
        Me.numPathMarginTop.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.numPathMarginTop.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.numPathMarginTop.Value = 1
        '
        'sampleInfo
        '
        resources.ApplyResources(Me.sampleInfo, "sampleInfo")
        Me.sampleInfo.BackColor = System.Drawing.Color.Transparent
        Me.sampleInfo.CodeViewerFilePathCS = Nothing
        Me.sampleInfo.CodeViewerFilePathVB = Nothing
        Me.sampleInfo.Name = "sampleInfo"
        Me.sampleInfo.SampleCodeCSharp = resources.GetString("sampleInfo.SampleCodeCSharp")
        Me.sampleInfo.SampleCodeVBasic = Nothing
        Me.sampleInfo.SampleDescription = Nothing
        Me.sampleInfo.SampleTitle = "<span style='font-size:12pt;'>Code Viewer</span>"
        '
        'ultraTabSharedControlsPage1
        '
        resources.ApplyResources(Me.ultraTabSharedControlsPage1, "ultraTabSharedControlsPage1")
        Me.ultraTabSharedControlsPage1.Name = "ultraTabSharedControlsPage1"
        '
        'ultraTabControl1
        '
        Me.ultraTabControl1.Controls.Add(Me.ultraTabSharedControlsPage1)
        Me.ultraTabControl1.Controls.Add(Me.ultraTabPageControl1)
        Me.ultraTabControl1.Controls.Add(Me.ultraTabPageControl2)
        resources.ApplyResources(Me.ultraTabControl1, "ultraTabControl1")
        Me.ultraTabControl1.Name = "ultraTabControl1"
        Me.ultraTabControl1.SharedControlsPage = Me.ultraTabSharedControlsPage1
        Me.ultraTabControl1.SpaceBeforeTabs = New Infragistics.Win.DefaultableInteger(0)
        UltraTab1.Key = "PathSettings"
        UltraTab1.TabPage = Me.ultraTabPageControl1
        resources.ApplyResources(UltraTab1, "ultraTab1")
        UltraTab1.ForceApplyResources = ""
        UltraTab2.Key = "PathMargins"
        UltraTab2.TabPage = Me.ultraTabPageControl2
        resources.ApplyResources(UltraTab2, "ultraTab2")
        UltraTab2.ForceApplyResources = ""
        Me.ultraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2})
        '
        'SplitterRight
        '
        Me.SplitterRight.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.SplitterRight, "SplitterRight")
        Me.SplitterRight.Name = "SplitterRight"
        Me.SplitterRight.RestoreExtent = 250
        '
        'PanelRight
        '
        Me.PanelRight.AutoScroll = True
        Me.PanelRight.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        '
        'PanelRight.ClientArea
        '
        Me.PanelRight.ClientArea.Controls.Add(Me.ultraTabControl1)
        resources.ApplyResources(Me.PanelRight, "PanelRight")
        Me.PanelRight.Name = "PanelRight"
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
        Me.PanelCenter.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        '
        'PanelCenter.ClientArea
        '
        Me.PanelCenter.ClientArea.Controls.Add(Me.ultraCarousel1)
        resources.ApplyResources(Me.PanelCenter, "PanelCenter")
        Me.PanelCenter.Name = "PanelCenter"
        '
        'ultraCarousel1
        '
        resources.ApplyResources(Me.ultraCarousel1, "ultraCarousel1")
        Me.ultraCarousel1.Name = "ultraCarousel1"
        EllipseBottom.ItemSlots = 7
        EllipseBottom.Name = "EllipseBottom"
        EllipseBottom.PathData.Points = New System.Drawing.PointF() {CType(resources.GetObject("resource.Points"), System.Drawing.PointF), CType(resources.GetObject("resource.Points1"), System.Drawing.PointF), CType(resources.GetObject("resource.Points2"), System.Drawing.PointF), CType(resources.GetObject("resource.Points3"), System.Drawing.PointF), CType(resources.GetObject("resource.Points4"), System.Drawing.PointF), CType(resources.GetObject("resource.Points5"), System.Drawing.PointF), CType(resources.GetObject("resource.Points6"), System.Drawing.PointF), CType(resources.GetObject("resource.Points7"), System.Drawing.PointF), CType(resources.GetObject("resource.Points8"), System.Drawing.PointF), CType(resources.GetObject("resource.Points9"), System.Drawing.PointF), CType(resources.GetObject("resource.Points10"), System.Drawing.PointF), CType(resources.GetObject("resource.Points11"), System.Drawing.PointF), CType(resources.GetObject("resource.Points12"), System.Drawing.PointF)}
        EllipseBottom.PathData.Types = New Byte() {CType(0, Byte), CType(3, Byte), CType(3, Byte), CType(3, Byte), CType(3, Byte), CType(3, Byte), CType(3, Byte), CType(3, Byte), CType(3, Byte), CType(3, Byte), CType(3, Byte), CType(3, Byte), CType(131, Byte)}
        Me.ultraCarousel1.Path = EllipseBottom
        Me.ultraCarousel1.SelectionType = Infragistics.Win.UltraWinCarousel.SelectionType.SingleItem
        '
        'SplitterTop
        '
        Me.SplitterTop.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.SplitterTop, "SplitterTop")
        Me.SplitterTop.Name = "SplitterTop"
        Me.SplitterTop.RestoreExtent = 100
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
        'ultraTouchProvider1
        '
        Me.ultraTouchProvider1.ContainingControl = Me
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
        Me.ultraTabPageControl1.ResumeLayout(False)
        Me.ultraTabPageControl1.PerformLayout()
        CType(Me.cmbPathOpacity, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbPathScaling, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numPathThickness, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbItemPath, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraTabPageControl2.ResumeLayout(False)
        Me.ultraTabPageControl2.PerformLayout()
        CType(Me.numPathMarginAll, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numPathMarginRight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numPathMarginLeft, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numPathMarginBottom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numPathMarginTop, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraTabControl1.ResumeLayout(False)
        Me.PanelRight.ClientArea.ResumeLayout(False)
        Me.PanelRight.ResumeLayout(False)
        Me.MainPanel.ClientArea.ResumeLayout(False)
        Me.MainPanel.ResumeLayout(False)
        Me.PanelCenter.ClientArea.ResumeLayout(False)
        Me.PanelCenter.ResumeLayout(False)
        CType(Me.ultraCarousel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelTop.ClientArea.ResumeLayout(False)
        Me.PanelTop.ClientArea.PerformLayout()
        Me.PanelTop.ResumeLayout(False)
        CType(Me.ultraFormManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraTouchProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

	End Sub

    Private WithEvents sampleInfo As Infragistics.Extension.SampleInfoControl
    Private WithEvents ultraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Private WithEvents ultraTabControl1 As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Private WithEvents ultraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Private WithEvents lblPathOpacity As Infragistics.Win.Misc.UltraLabel
    Private WithEvents cmbPathOpacity As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private WithEvents lblPathScaling As Infragistics.Win.Misc.UltraLabel
    Private WithEvents cmbPathScaling As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private WithEvents numPathThickness As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Private WithEvents lblItemPath As Infragistics.Win.Misc.UltraLabel
    Private WithEvents cmbItemPath As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private WithEvents lblPathThickness As Infragistics.Win.Misc.UltraLabel
    Private WithEvents ultraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Private WithEvents lblAll As Infragistics.Win.Misc.UltraLabel
    Private WithEvents numPathMarginAll As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Private WithEvents lblRight As Infragistics.Win.Misc.UltraLabel
    Private WithEvents numPathMarginRight As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Private WithEvents lblLeft As Infragistics.Win.Misc.UltraLabel
    Private WithEvents numPathMarginLeft As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Private WithEvents lblBottom As Infragistics.Win.Misc.UltraLabel
    Private WithEvents numPathMarginBottom As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Private WithEvents lblTop As Infragistics.Win.Misc.UltraLabel
    Private WithEvents numPathMarginTop As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Private WithEvents SplitterRight As Infragistics.Win.Misc.UltraSplitter
    Private WithEvents PanelRight As Infragistics.Win.Misc.UltraPanel
    Private WithEvents MainPanel As Infragistics.Win.Misc.UltraPanel
    Private WithEvents PanelCenter As Infragistics.Win.Misc.UltraPanel
    Private WithEvents ultraCarousel1 As Infragistics.Win.UltraWinCarousel.UltraCarousel
    Private WithEvents SplitterTop As Infragistics.Win.Misc.UltraSplitter
    Private WithEvents PanelTop As Infragistics.Win.Misc.UltraPanel
    Private WithEvents _CardView_UltraFormManager_Dock_Area_Top As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Private WithEvents ultraFormManager1 As Infragistics.Win.UltraWinForm.UltraFormManager
    Private WithEvents _CardView_UltraFormManager_Dock_Area_Left As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Private WithEvents _CardView_UltraFormManager_Dock_Area_Right As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Private WithEvents _CardView_UltraFormManager_Dock_Area_Bottom As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Private WithEvents ultraTouchProvider1 As Infragistics.Win.Touch.UltraTouchProvider

End Class
