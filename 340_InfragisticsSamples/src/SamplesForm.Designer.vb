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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PeekCaptionEditorButton1 As Infragistics.Win.Peek.PeekCaptionEditorButton = New Infragistics.Win.Peek.PeekCaptionEditorButton()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PeekCaptionEditorButton2 As Infragistics.Win.Peek.PeekCaptionEditorButton = New Infragistics.Win.Peek.PeekCaptionEditorButton()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab6 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Me.ultraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.tableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblMaxVisibleItems = New Infragistics.Win.Misc.UltraLabel()
        Me.cbeOverflowVisibility = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.cbeOverflowLocation = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.cbeTextPlacement = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.lblTextPlacement = New Infragistics.Win.Misc.UltraLabel()
        Me.cbeTextOrientation = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.cbeOrientation = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.cbeItemAlignment = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.lblTextOrientation = New Infragistics.Win.Misc.UltraLabel()
        Me.lblStyle = New Infragistics.Win.Misc.UltraLabel()
        Me.lblOrientation = New Infragistics.Win.Misc.UltraLabel()
        Me.cbeStyle = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.lblItemAlignment = New Infragistics.Win.Misc.UltraLabel()
        Me.lblItemDisplayStyle = New Infragistics.Win.Misc.UltraLabel()
        Me.cbeItemDisplayStyle = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.lblOverflowVisibility = New Infragistics.Win.Misc.UltraLabel()
        Me.lblOverflowLocation = New Infragistics.Win.Misc.UltraLabel()
        Me.neMaxVisibleItems = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.ultraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.tableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.cbePreferredLocation = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.neAutoHideDelay = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.neAutoShowDelay = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblPreferredLocation = New Infragistics.Win.Misc.UltraLabel()
        Me.lblAutoShowDelay = New Infragistics.Win.Misc.UltraLabel()
        Me.lblAutoHideDelay = New Infragistics.Win.Misc.UltraLabel()
        Me.lblDisplayPeekOnHover = New Infragistics.Win.Misc.UltraLabel()
        Me.cbDisplayPeekOnHover = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.ultraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.ultraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.ultraDayView1 = New Infragistics.Win.UltraWinSchedule.UltraDayView()
        Me.ultraCalendarLook1 = New Infragistics.Win.UltraWinSchedule.UltraCalendarLook(Me.components)
        Me.ultraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.ultraWeekView1 = New Infragistics.Win.UltraWinSchedule.UltraWeekView()
        Me.ultraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.ultraMonthViewSingle1 = New Infragistics.Win.UltraWinSchedule.UltraMonthViewSingle()
        Me.ultraCalendarInfo1 = New Infragistics.Win.UltraWinSchedule.UltraCalendarInfo(Me.components)
        Me.ultraFormManager1 = New Infragistics.Win.UltraWinForm.UltraFormManager(Me.components)
        Me._CardView_UltraFormManager_Dock_Area_Top = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._CardView_UltraFormManager_Dock_Area_Bottom = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._CardView_UltraFormManager_Dock_Area_Left = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._CardView_UltraFormManager_Dock_Area_Right = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me.PanelTop = New Infragistics.Win.Misc.UltraPanel()
        Me.sampleInfo = New Infragistics.Extension.SampleInfoControl()
        Me.ultraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.tcOptions = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.PanelRight = New Infragistics.Win.Misc.UltraPanel()
        Me.SplitterRight = New Infragistics.Win.Misc.UltraSplitter()
        Me.ultraOfficeNavBar1 = New Infragistics.Win.UltraWinOfficeNavBar.UltraOfficeNavBar()
        Me.MainPanel = New Infragistics.Win.Misc.UltraPanel()
        Me.PanelCenter = New Infragistics.Win.Misc.UltraPanel()
        Me.ultraTabControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.ultraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.peekContentControl = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.SplitterTop = New Infragistics.Win.Misc.UltraSplitter()
        Me.ultraTabPageControl1.SuspendLayout()
        Me.tableLayoutPanel1.SuspendLayout()
        CType(Me.cbeOverflowVisibility, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeOverflowLocation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeTextPlacement, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeTextOrientation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeOrientation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeItemAlignment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeStyle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeItemDisplayStyle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.neMaxVisibleItems, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraTabPageControl2.SuspendLayout()
        Me.tableLayoutPanel2.SuspendLayout()
        CType(Me.cbePreferredLocation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.neAutoHideDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.neAutoShowDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbDisplayPeekOnHover, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraTabPageControl3.SuspendLayout()
        CType(Me.ultraDayView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraTabPageControl4.SuspendLayout()
        CType(Me.ultraWeekView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraTabPageControl5.SuspendLayout()
        CType(Me.ultraMonthViewSingle1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraFormManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelTop.ClientArea.SuspendLayout()
        Me.PanelTop.SuspendLayout()
        CType(Me.tcOptions, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tcOptions.SuspendLayout()
        Me.PanelRight.ClientArea.SuspendLayout()
        Me.PanelRight.SuspendLayout()
        CType(Me.ultraOfficeNavBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainPanel.ClientArea.SuspendLayout()
        Me.MainPanel.SuspendLayout()
        Me.PanelCenter.ClientArea.SuspendLayout()
        Me.PanelCenter.SuspendLayout()
        CType(Me.ultraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraTabControl1.SuspendLayout()
        CType(Me.peekContentControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ultraTabPageControl1
        '
        Me.ultraTabPageControl1.Controls.Add(Me.tableLayoutPanel1)
        resources.ApplyResources(Me.ultraTabPageControl1, "ultraTabPageControl1")
        Me.ultraTabPageControl1.Name = "ultraTabPageControl1"
        '
        'tableLayoutPanel1
        '
        Me.tableLayoutPanel1.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.tableLayoutPanel1, "tableLayoutPanel1")
        Me.tableLayoutPanel1.Controls.Add(Me.lblMaxVisibleItems, 1, 17)
        Me.tableLayoutPanel1.Controls.Add(Me.cbeOverflowVisibility, 3, 15)
        Me.tableLayoutPanel1.Controls.Add(Me.cbeOverflowLocation, 3, 13)
        Me.tableLayoutPanel1.Controls.Add(Me.cbeTextPlacement, 3, 11)
        Me.tableLayoutPanel1.Controls.Add(Me.lblTextPlacement, 1, 11)
        Me.tableLayoutPanel1.Controls.Add(Me.cbeTextOrientation, 3, 9)
        Me.tableLayoutPanel1.Controls.Add(Me.cbeOrientation, 3, 5)
        Me.tableLayoutPanel1.Controls.Add(Me.cbeItemAlignment, 3, 3)
        Me.tableLayoutPanel1.Controls.Add(Me.lblTextOrientation, 1, 9)
        Me.tableLayoutPanel1.Controls.Add(Me.lblStyle, 1, 1)
        Me.tableLayoutPanel1.Controls.Add(Me.lblOrientation, 1, 5)
        Me.tableLayoutPanel1.Controls.Add(Me.cbeStyle, 3, 1)
        Me.tableLayoutPanel1.Controls.Add(Me.lblItemAlignment, 1, 3)
        Me.tableLayoutPanel1.Controls.Add(Me.lblItemDisplayStyle, 1, 7)
        Me.tableLayoutPanel1.Controls.Add(Me.cbeItemDisplayStyle, 3, 7)
        Me.tableLayoutPanel1.Controls.Add(Me.lblOverflowVisibility, 1, 15)
        Me.tableLayoutPanel1.Controls.Add(Me.lblOverflowLocation, 1, 13)
        Me.tableLayoutPanel1.Controls.Add(Me.neMaxVisibleItems, 3, 17)
        Me.tableLayoutPanel1.Name = "tableLayoutPanel1"
        '
        'lblMaxVisibleItems
        '
        resources.ApplyResources(Me.lblMaxVisibleItems, "lblMaxVisibleItems")
        resources.ApplyResources(Appearance1, "Appearance1")
        Me.lblMaxVisibleItems.Appearance = Appearance1
        Me.lblMaxVisibleItems.Name = "lblMaxVisibleItems"
        '
        'cbeOverflowVisibility
        '
        resources.ApplyResources(Me.cbeOverflowVisibility, "cbeOverflowVisibility")
        Me.cbeOverflowVisibility.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cbeOverflowVisibility.Name = "cbeOverflowVisibility"
        '
        'cbeOverflowLocation
        '
        resources.ApplyResources(Me.cbeOverflowLocation, "cbeOverflowLocation")
        Me.cbeOverflowLocation.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cbeOverflowLocation.Name = "cbeOverflowLocation"
        '
        'cbeTextPlacement
        '
        resources.ApplyResources(Me.cbeTextPlacement, "cbeTextPlacement")
        Me.cbeTextPlacement.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cbeTextPlacement.Name = "cbeTextPlacement"
        '
        'lblTextPlacement
        '
        resources.ApplyResources(Me.lblTextPlacement, "lblTextPlacement")
        resources.ApplyResources(Appearance2, "Appearance2")
        Me.lblTextPlacement.Appearance = Appearance2
        Me.lblTextPlacement.Name = "lblTextPlacement"
        '
        'cbeTextOrientation
        '
        resources.ApplyResources(Me.cbeTextOrientation, "cbeTextOrientation")
        Me.cbeTextOrientation.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cbeTextOrientation.Name = "cbeTextOrientation"
        '
        'cbeOrientation
        '
        resources.ApplyResources(Me.cbeOrientation, "cbeOrientation")
        Me.cbeOrientation.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cbeOrientation.Name = "cbeOrientation"
        '
        'cbeItemAlignment
        '
        resources.ApplyResources(Me.cbeItemAlignment, "cbeItemAlignment")
        Me.cbeItemAlignment.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cbeItemAlignment.Name = "cbeItemAlignment"
        '
        'lblTextOrientation
        '
        resources.ApplyResources(Me.lblTextOrientation, "lblTextOrientation")
        resources.ApplyResources(Appearance3, "Appearance3")
        Me.lblTextOrientation.Appearance = Appearance3
        Me.lblTextOrientation.Name = "lblTextOrientation"
        '
        'lblStyle
        '
        resources.ApplyResources(Me.lblStyle, "lblStyle")
        resources.ApplyResources(Appearance4, "Appearance4")
        Me.lblStyle.Appearance = Appearance4
        Me.lblStyle.Name = "lblStyle"
        '
        'lblOrientation
        '
        resources.ApplyResources(Me.lblOrientation, "lblOrientation")
        resources.ApplyResources(Appearance5, "Appearance5")
        Me.lblOrientation.Appearance = Appearance5
        Me.lblOrientation.Name = "lblOrientation"
        '
        'cbeStyle
        '
        resources.ApplyResources(Me.cbeStyle, "cbeStyle")
        Me.cbeStyle.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cbeStyle.Name = "cbeStyle"
        '
        'lblItemAlignment
        '
        resources.ApplyResources(Me.lblItemAlignment, "lblItemAlignment")
        resources.ApplyResources(Appearance6, "Appearance6")
        Me.lblItemAlignment.Appearance = Appearance6
        Me.lblItemAlignment.Name = "lblItemAlignment"
        '
        'lblItemDisplayStyle
        '
        resources.ApplyResources(Me.lblItemDisplayStyle, "lblItemDisplayStyle")
        resources.ApplyResources(Appearance7, "Appearance7")
        Me.lblItemDisplayStyle.Appearance = Appearance7
        Me.lblItemDisplayStyle.Name = "lblItemDisplayStyle"
        '
        'cbeItemDisplayStyle
        '
        resources.ApplyResources(Me.cbeItemDisplayStyle, "cbeItemDisplayStyle")
        Me.cbeItemDisplayStyle.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cbeItemDisplayStyle.Name = "cbeItemDisplayStyle"
        '
        'lblOverflowVisibility
        '
        resources.ApplyResources(Me.lblOverflowVisibility, "lblOverflowVisibility")
        resources.ApplyResources(Appearance8, "Appearance8")
        Me.lblOverflowVisibility.Appearance = Appearance8
        Me.lblOverflowVisibility.Name = "lblOverflowVisibility"
        '
        'lblOverflowLocation
        '
        resources.ApplyResources(Me.lblOverflowLocation, "lblOverflowLocation")
        resources.ApplyResources(Appearance9, "Appearance9")
        Me.lblOverflowLocation.Appearance = Appearance9
        Me.lblOverflowLocation.Name = "lblOverflowLocation"
        '
        'neMaxVisibleItems
        '
        resources.ApplyResources(Me.neMaxVisibleItems, "neMaxVisibleItems")
        Me.neMaxVisibleItems.MaxValue = 3
        Me.neMaxVisibleItems.MinValue = -1
        Me.neMaxVisibleItems.Name = "neMaxVisibleItems"
        Me.neMaxVisibleItems.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.neMaxVisibleItems.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        '
        'ultraTabPageControl2
        '
        Me.ultraTabPageControl2.Controls.Add(Me.tableLayoutPanel2)
        resources.ApplyResources(Me.ultraTabPageControl2, "ultraTabPageControl2")
        Me.ultraTabPageControl2.Name = "ultraTabPageControl2"
        '
        'tableLayoutPanel2
        '
        Me.tableLayoutPanel2.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.tableLayoutPanel2, "tableLayoutPanel2")
        Me.tableLayoutPanel2.Controls.Add(Me.cbePreferredLocation, 3, 3)
        Me.tableLayoutPanel2.Controls.Add(Me.neAutoHideDelay, 3, 7)
        Me.tableLayoutPanel2.Controls.Add(Me.neAutoShowDelay, 3, 5)
        Me.tableLayoutPanel2.Controls.Add(Me.lblPreferredLocation, 1, 3)
        Me.tableLayoutPanel2.Controls.Add(Me.lblAutoShowDelay, 1, 5)
        Me.tableLayoutPanel2.Controls.Add(Me.lblAutoHideDelay, 1, 7)
        Me.tableLayoutPanel2.Controls.Add(Me.lblDisplayPeekOnHover, 1, 1)
        Me.tableLayoutPanel2.Controls.Add(Me.cbDisplayPeekOnHover, 3, 1)
        Me.tableLayoutPanel2.Name = "tableLayoutPanel2"
        '
        'cbePreferredLocation
        '
        resources.ApplyResources(Me.cbePreferredLocation, "cbePreferredLocation")
        Me.cbePreferredLocation.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cbePreferredLocation.Name = "cbePreferredLocation"
        '
        'neAutoHideDelay
        '
        resources.ApplyResources(Me.neAutoHideDelay, "neAutoHideDelay")
        Me.neAutoHideDelay.MaxValue = 5000
        Me.neAutoHideDelay.MinValue = 0
        Me.neAutoHideDelay.Name = "neAutoHideDelay"
        Me.neAutoHideDelay.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.neAutoHideDelay.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.neAutoHideDelay.SpinIncrement = 50
        Me.neAutoHideDelay.Value = 500
        '
        'neAutoShowDelay
        '
        resources.ApplyResources(Me.neAutoShowDelay, "neAutoShowDelay")
        Me.neAutoShowDelay.MaxValue = 5000
        Me.neAutoShowDelay.MinValue = 0
        Me.neAutoShowDelay.Name = "neAutoShowDelay"
        Me.neAutoShowDelay.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.neAutoShowDelay.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.neAutoShowDelay.SpinIncrement = 50
        Me.neAutoShowDelay.Value = 500
        '
        'lblPreferredLocation
        '
        resources.ApplyResources(Me.lblPreferredLocation, "lblPreferredLocation")
        resources.ApplyResources(Appearance10, "Appearance10")
        Me.lblPreferredLocation.Appearance = Appearance10
        Me.lblPreferredLocation.Name = "lblPreferredLocation"
        '
        'lblAutoShowDelay
        '
        resources.ApplyResources(Me.lblAutoShowDelay, "lblAutoShowDelay")
        resources.ApplyResources(Appearance11, "Appearance11")
        Me.lblAutoShowDelay.Appearance = Appearance11
        Me.lblAutoShowDelay.Name = "lblAutoShowDelay"
        '
        'lblAutoHideDelay
        '
        resources.ApplyResources(Me.lblAutoHideDelay, "lblAutoHideDelay")
        resources.ApplyResources(Appearance12, "Appearance12")
        Me.lblAutoHideDelay.Appearance = Appearance12
        Me.lblAutoHideDelay.Name = "lblAutoHideDelay"
        '
        'lblDisplayPeekOnHover
        '
        resources.ApplyResources(Me.lblDisplayPeekOnHover, "lblDisplayPeekOnHover")
        resources.ApplyResources(Appearance13, "Appearance13")
        Me.lblDisplayPeekOnHover.Appearance = Appearance13
        Me.lblDisplayPeekOnHover.Name = "lblDisplayPeekOnHover"
        '
        'cbDisplayPeekOnHover
        '
        resources.ApplyResources(Appearance14, "Appearance14")
        Me.cbDisplayPeekOnHover.Appearance = Appearance14
        resources.ApplyResources(Me.cbDisplayPeekOnHover, "cbDisplayPeekOnHover")
        Me.cbDisplayPeekOnHover.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cbDisplayPeekOnHover.Checked = True
        Me.cbDisplayPeekOnHover.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbDisplayPeekOnHover.Name = "cbDisplayPeekOnHover"
        '
        'ultraTabPageControl6
        '
        resources.ApplyResources(Me.ultraTabPageControl6, "ultraTabPageControl6")
        Me.ultraTabPageControl6.Name = "ultraTabPageControl6"
        '
        'ultraTabPageControl3
        '
        Me.ultraTabPageControl3.Controls.Add(Me.ultraDayView1)
        resources.ApplyResources(Me.ultraTabPageControl3, "ultraTabPageControl3")
        Me.ultraTabPageControl3.Name = "ultraTabPageControl3"
        '
        'ultraDayView1
        '
        Me.ultraDayView1.CalendarLook = Me.ultraCalendarLook1
        resources.ApplyResources(Me.ultraDayView1, "ultraDayView1")
        Me.ultraDayView1.Name = "ultraDayView1"
        '
        'ultraTabPageControl4
        '
        Me.ultraTabPageControl4.Controls.Add(Me.ultraWeekView1)
        resources.ApplyResources(Me.ultraTabPageControl4, "ultraTabPageControl4")
        Me.ultraTabPageControl4.Name = "ultraTabPageControl4"
        '
        'ultraWeekView1
        '
        Me.ultraWeekView1.CalendarLook = Me.ultraCalendarLook1
        resources.ApplyResources(Me.ultraWeekView1, "ultraWeekView1")
        Me.ultraWeekView1.Name = "ultraWeekView1"
        '
        'ultraTabPageControl5
        '
        Me.ultraTabPageControl5.Controls.Add(Me.ultraMonthViewSingle1)
        resources.ApplyResources(Me.ultraTabPageControl5, "ultraTabPageControl5")
        Me.ultraTabPageControl5.Name = "ultraTabPageControl5"
        '
        'ultraMonthViewSingle1
        '
        Me.ultraMonthViewSingle1.CalendarLook = Me.ultraCalendarLook1
        resources.ApplyResources(Me.ultraMonthViewSingle1, "ultraMonthViewSingle1")
        Me.ultraMonthViewSingle1.Name = "ultraMonthViewSingle1"
        Me.ultraMonthViewSingle1.WeekendDisplayStyle = Infragistics.Win.UltraWinSchedule.WeekendDisplayStyleEnum.Compressed
        '
        'ultraCalendarInfo1
        '
        Me.ultraCalendarInfo1.AllowRecurringAppointments = True
        Me.ultraCalendarInfo1.DataBindingsForAppointments.BindingContextControl = Me
        Me.ultraCalendarInfo1.DataBindingsForOwners.BindingContextControl = Me
        '
        'ultraFormManager1
        '
        Me.ultraFormManager1.Form = Me
        Me.ultraFormManager1.FormStyleSettings.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.RoundedSizable
        Me.ultraFormManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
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
        'sampleInfo
        '
        resources.ApplyResources(Me.sampleInfo, "sampleInfo")
        Me.sampleInfo.BackColor = System.Drawing.Color.Transparent
        Me.sampleInfo.CodeViewerFilePathCS = Nothing
        Me.sampleInfo.CodeViewerFilePathVB = Nothing
        Me.sampleInfo.Name = "sampleInfo"
        Me.sampleInfo.SampleCodeCSharp = ""
        Me.sampleInfo.SampleCodeVBasic = ""
        Me.sampleInfo.SampleDescription = Nothing
        Me.sampleInfo.SampleTitle = "<span style='font-size:12pt;'>Code Viewer</span>"
        '
        'ultraTabSharedControlsPage1
        '
        resources.ApplyResources(Me.ultraTabSharedControlsPage1, "ultraTabSharedControlsPage1")
        Me.ultraTabSharedControlsPage1.Name = "ultraTabSharedControlsPage1"
        '
        'tcOptions
        '
        Me.tcOptions.Controls.Add(Me.ultraTabSharedControlsPage1)
        Me.tcOptions.Controls.Add(Me.ultraTabPageControl1)
        Me.tcOptions.Controls.Add(Me.ultraTabPageControl2)
        resources.ApplyResources(Me.tcOptions, "tcOptions")
        Me.tcOptions.Name = "tcOptions"
        Me.tcOptions.SharedControlsPage = Me.ultraTabSharedControlsPage1
        Me.tcOptions.TabLayoutStyle = Infragistics.Win.UltraWinTabs.TabLayoutStyle.SingleRowJustified
        UltraTab1.Key = "Control"
        UltraTab1.TabPage = Me.ultraTabPageControl1
        resources.ApplyResources(UltraTab1, "ultraTab1")
        UltraTab1.ForceApplyResources = ""
        UltraTab2.Key = "Peek"
        UltraTab2.TabPage = Me.ultraTabPageControl2
        resources.ApplyResources(UltraTab2, "ultraTab2")
        UltraTab2.ForceApplyResources = ""
        Me.tcOptions.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2})
        '
        'PanelRight
        '
        Me.PanelRight.AutoScroll = True
        Me.PanelRight.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        '
        'PanelRight.ClientArea
        '
        Me.PanelRight.ClientArea.Controls.Add(Me.tcOptions)
        resources.ApplyResources(Me.PanelRight, "PanelRight")
        Me.PanelRight.Name = "PanelRight"
        '
        'SplitterRight
        '
        Me.SplitterRight.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.SplitterRight, "SplitterRight")
        Me.SplitterRight.Name = "SplitterRight"
        Me.SplitterRight.RestoreExtent = 250
        '
        'ultraOfficeNavBar1
        '
        Appearance15.FontData.BoldAsString = resources.GetString("resource.BoldAsString")
        Appearance15.FontData.Name = resources.GetString("resource.Name")
        Appearance15.FontData.SizeInPoints = CType(resources.GetObject("resource.SizeInPoints"), Single)
        Me.ultraOfficeNavBar1.ItemSettings.PeekCaptionAppearance = Appearance15
        Appearance16.Image = My.Resources.Previous
        PeekCaptionEditorButton1.Appearance = Appearance16
        PeekCaptionEditorButton1.Key = "Previous"
        resources.ApplyResources(PeekCaptionEditorButton1, "PeekCaptionEditorButton1")
        Me.ultraOfficeNavBar1.ItemSettings.PeekCaptionButtonsLeft.Add(PeekCaptionEditorButton1)
        Appearance17.Image = My.Resources._Next
        PeekCaptionEditorButton2.Appearance = Appearance17
        PeekCaptionEditorButton2.Key = "Next"
        resources.ApplyResources(PeekCaptionEditorButton2, "PeekCaptionEditorButton2")
        Me.ultraOfficeNavBar1.ItemSettings.PeekCaptionButtonsRight.Add(PeekCaptionEditorButton2)
        resources.ApplyResources(Me.ultraOfficeNavBar1, "ultraOfficeNavBar1")
        Me.ultraOfficeNavBar1.Name = "ultraOfficeNavBar1"
        Me.ultraOfficeNavBar1.UseAppStyling = False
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
        Me.PanelCenter.ClientArea.Controls.Add(Me.ultraTabControl1)
        Me.PanelCenter.ClientArea.Controls.Add(Me.peekContentControl)
        Me.PanelCenter.ClientArea.Controls.Add(Me.ultraOfficeNavBar1)
        resources.ApplyResources(Me.PanelCenter, "PanelCenter")
        Me.PanelCenter.Name = "PanelCenter"
        '
        'ultraTabControl1
        '
        Me.ultraTabControl1.Controls.Add(Me.ultraTabSharedControlsPage2)
        Me.ultraTabControl1.Controls.Add(Me.ultraTabPageControl3)
        Me.ultraTabControl1.Controls.Add(Me.ultraTabPageControl4)
        Me.ultraTabControl1.Controls.Add(Me.ultraTabPageControl5)
        Me.ultraTabControl1.Controls.Add(Me.ultraTabPageControl6)
        resources.ApplyResources(Me.ultraTabControl1, "ultraTabControl1")
        Me.ultraTabControl1.Name = "ultraTabControl1"
        Me.ultraTabControl1.SharedControlsPage = Me.ultraTabSharedControlsPage2
        Me.ultraTabControl1.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Wizard
        UltraTab6.Key = "Default"
        UltraTab6.TabPage = Me.ultraTabPageControl6
        resources.ApplyResources(UltraTab6, "ultraTab6")
        UltraTab6.ForceApplyResources = ""
        UltraTab3.Key = "Daily"
        UltraTab3.TabPage = Me.ultraTabPageControl3
        resources.ApplyResources(UltraTab3, "ultraTab3")
        UltraTab3.ForceApplyResources = ""
        UltraTab4.Key = "Weekly"
        UltraTab4.TabPage = Me.ultraTabPageControl4
        resources.ApplyResources(UltraTab4, "ultraTab4")
        UltraTab4.ForceApplyResources = ""
        UltraTab5.Key = "Monthly"
        UltraTab5.TabPage = Me.ultraTabPageControl5
        resources.ApplyResources(UltraTab5, "ultraTab5")
        UltraTab5.ForceApplyResources = ""
        Me.ultraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab6, UltraTab3, UltraTab4, UltraTab5})
        '
        'ultraTabSharedControlsPage2
        '
        resources.ApplyResources(Me.ultraTabSharedControlsPage2, "ultraTabSharedControlsPage2")
        Me.ultraTabSharedControlsPage2.Name = "ultraTabSharedControlsPage2"
        '
        'peekContentControl
        '
        resources.ApplyResources(Me.peekContentControl, "peekContentControl")
        Me.peekContentControl.Name = "peekContentControl"
        '
        'SplitterTop
        '
        Me.SplitterTop.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.SplitterTop, "SplitterTop")
        Me.SplitterTop.Name = "SplitterTop"
        Me.SplitterTop.RestoreExtent = 90
        '
        'SamplesForm
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.Controls.Add(Me.MainPanel)
        Me.Controls.Add(Me._CardView_UltraFormManager_Dock_Area_Left)
        Me.Controls.Add(Me._CardView_UltraFormManager_Dock_Area_Right)
        Me.Controls.Add(Me._CardView_UltraFormManager_Dock_Area_Top)
        Me.Controls.Add(Me._CardView_UltraFormManager_Dock_Area_Bottom)
        Me.Name = "SamplesForm"
        Me.ultraTabPageControl1.ResumeLayout(False)
        Me.tableLayoutPanel1.ResumeLayout(False)
        Me.tableLayoutPanel1.PerformLayout()
        CType(Me.cbeOverflowVisibility, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbeOverflowLocation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbeTextPlacement, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbeTextOrientation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbeOrientation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbeItemAlignment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbeStyle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbeItemDisplayStyle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.neMaxVisibleItems, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraTabPageControl2.ResumeLayout(False)
        Me.tableLayoutPanel2.ResumeLayout(False)
        Me.tableLayoutPanel2.PerformLayout()
        CType(Me.cbePreferredLocation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.neAutoHideDelay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.neAutoShowDelay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbDisplayPeekOnHover, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraTabPageControl3.ResumeLayout(False)
        CType(Me.ultraDayView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraTabPageControl4.ResumeLayout(False)
        CType(Me.ultraWeekView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraTabPageControl5.ResumeLayout(False)
        CType(Me.ultraMonthViewSingle1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraFormManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelTop.ClientArea.ResumeLayout(False)
        Me.PanelTop.ClientArea.PerformLayout()
        Me.PanelTop.ResumeLayout(False)
        CType(Me.tcOptions, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tcOptions.ResumeLayout(False)
        Me.PanelRight.ClientArea.ResumeLayout(False)
        Me.PanelRight.ResumeLayout(False)
        CType(Me.ultraOfficeNavBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainPanel.ClientArea.ResumeLayout(False)
        Me.MainPanel.ResumeLayout(False)
        Me.PanelCenter.ClientArea.ResumeLayout(False)
        Me.PanelCenter.ResumeLayout(False)
        CType(Me.ultraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraTabControl1.ResumeLayout(False)
        CType(Me.peekContentControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents lblPreferredLocation As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblAutoHideDelay As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblDisplayPeekOnHover As Infragistics.Win.Misc.UltraLabel
    Private WithEvents cbDisplayPeekOnHover As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Private WithEvents ultraCalendarInfo1 As Infragistics.Win.UltraWinSchedule.UltraCalendarInfo
    Private WithEvents MainPanel As Infragistics.Win.Misc.UltraPanel
    Private WithEvents PanelCenter As Infragistics.Win.Misc.UltraPanel
    Private WithEvents ultraTabControl1 As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Private WithEvents ultraTabSharedControlsPage2 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Private WithEvents ultraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Private WithEvents ultraDayView1 As Infragistics.Win.UltraWinSchedule.UltraDayView
    Private WithEvents ultraCalendarLook1 As Infragistics.Win.UltraWinSchedule.UltraCalendarLook
    Private WithEvents ultraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Private WithEvents ultraWeekView1 As Infragistics.Win.UltraWinSchedule.UltraWeekView
    Private WithEvents ultraTabPageControl5 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Private WithEvents ultraMonthViewSingle1 As Infragistics.Win.UltraWinSchedule.UltraMonthViewSingle
    Private WithEvents ultraTabPageControl6 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Private WithEvents peekContentControl As Infragistics.Win.UltraWinGrid.UltraGrid
    Private WithEvents ultraOfficeNavBar1 As Infragistics.Win.UltraWinOfficeNavBar.UltraOfficeNavBar
    Private WithEvents SplitterRight As Infragistics.Win.Misc.UltraSplitter
    Private WithEvents PanelRight As Infragistics.Win.Misc.UltraPanel
    Private WithEvents tcOptions As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Private WithEvents ultraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Private WithEvents ultraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Private WithEvents tableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Private WithEvents lblMaxVisibleItems As Infragistics.Win.Misc.UltraLabel
    Private WithEvents cbeOverflowVisibility As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private WithEvents cbeOverflowLocation As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private WithEvents cbeTextPlacement As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private WithEvents lblTextPlacement As Infragistics.Win.Misc.UltraLabel
    Private WithEvents cbeTextOrientation As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private WithEvents cbeOrientation As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private WithEvents cbeItemAlignment As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private WithEvents lblTextOrientation As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblStyle As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblOrientation As Infragistics.Win.Misc.UltraLabel
    Private WithEvents cbeStyle As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private WithEvents lblItemAlignment As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblItemDisplayStyle As Infragistics.Win.Misc.UltraLabel
    Private WithEvents cbeItemDisplayStyle As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private WithEvents lblOverflowVisibility As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblOverflowLocation As Infragistics.Win.Misc.UltraLabel
    Private WithEvents neMaxVisibleItems As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Private WithEvents ultraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Private WithEvents tableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Private WithEvents cbePreferredLocation As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private WithEvents neAutoHideDelay As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Private WithEvents neAutoShowDelay As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Private WithEvents lblAutoShowDelay As Infragistics.Win.Misc.UltraLabel
    Private WithEvents SplitterTop As Infragistics.Win.Misc.UltraSplitter
    Private WithEvents PanelTop As Infragistics.Win.Misc.UltraPanel
    Private WithEvents sampleInfo As Infragistics.Extension.SampleInfoControl
    Private WithEvents _CardView_UltraFormManager_Dock_Area_Left As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Private WithEvents ultraFormManager1 As Infragistics.Win.UltraWinForm.UltraFormManager
    Private WithEvents _CardView_UltraFormManager_Dock_Area_Right As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Private WithEvents _CardView_UltraFormManager_Dock_Area_Top As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Private WithEvents _CardView_UltraFormManager_Dock_Area_Bottom As Infragistics.Win.UltraWinForm.UltraFormDockArea

End Class
