Partial Class DataBinding
   Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If (Not (components) Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
   Private ultraFormManager1 As Infragistics.Win.UltraWinForm.UltraFormManager
   Private _CardView_UltraFormManager_Dock_Area_Left As Infragistics.Win.UltraWinForm.UltraFormDockArea
   Private _CardView_UltraFormManager_Dock_Area_Right As Infragistics.Win.UltraWinForm.UltraFormDockArea
   Private _CardView_UltraFormManager_Dock_Area_Top As Infragistics.Win.UltraWinForm.UltraFormDockArea
   Private _CardView_UltraFormManager_Dock_Area_Bottom As Infragistics.Win.UltraWinForm.UltraFormDockArea
   Private MainPanel As Infragistics.Win.Misc.UltraPanel
   Private SplitterTop As Infragistics.Win.Misc.UltraSplitter
   Private PanelTop As Infragistics.Win.Misc.UltraPanel
   Private SplitterRight As Infragistics.Win.Misc.UltraSplitter
   Private PanelRight As Infragistics.Win.Misc.UltraPanel
   Private PanelCenter As Infragistics.Win.Misc.UltraPanel
   Private ultraDayView1 As Infragistics.Win.UltraWinSchedule.UltraDayView
   Private ultraCalendarInfo1 As Infragistics.Win.UltraWinSchedule.UltraCalendarInfo
   Private ultraMonthViewMulti1 As Infragistics.Win.UltraWinSchedule.UltraMonthViewMulti
   Private OwnersDropDown As Infragistics.Win.UltraWinGrid.UltraDropDown
   Private OwnersGrid As Infragistics.Win.UltraWinGrid.UltraGrid
   Private AppointmentGrid As Infragistics.Win.UltraWinGrid.UltraGrid
   Private sampleInfo As Infragistics.Extension.SampleInfoControl
   <System.Diagnostics.DebuggerStepThrough()> _
   Private Sub InitializeComponent()
      Me.components = New System.ComponentModel.Container
      Dim appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DataBinding))
      Me.ultraFormManager1 = New Infragistics.Win.UltraWinForm.UltraFormManager(Me.components)
      Me._CardView_UltraFormManager_Dock_Area_Left = New Infragistics.Win.UltraWinForm.UltraFormDockArea
      Me._CardView_UltraFormManager_Dock_Area_Right = New Infragistics.Win.UltraWinForm.UltraFormDockArea
      Me._CardView_UltraFormManager_Dock_Area_Top = New Infragistics.Win.UltraWinForm.UltraFormDockArea
      Me._CardView_UltraFormManager_Dock_Area_Bottom = New Infragistics.Win.UltraWinForm.UltraFormDockArea
      Me.MainPanel = New Infragistics.Win.Misc.UltraPanel
      Me.PanelCenter = New Infragistics.Win.Misc.UltraPanel
      Me.ultraDayView1 = New Infragistics.Win.UltraWinSchedule.UltraDayView
      Me.ultraCalendarInfo1 = New Infragistics.Win.UltraWinSchedule.UltraCalendarInfo(Me.components)
      Me.ultraMonthViewMulti1 = New Infragistics.Win.UltraWinSchedule.UltraMonthViewMulti
      Me.SplitterRight = New Infragistics.Win.Misc.UltraSplitter
      Me.PanelRight = New Infragistics.Win.Misc.UltraPanel
      Me.OwnersDropDown = New Infragistics.Win.UltraWinGrid.UltraDropDown
      Me.OwnersGrid = New Infragistics.Win.UltraWinGrid.UltraGrid
      Me.AppointmentGrid = New Infragistics.Win.UltraWinGrid.UltraGrid
      Me.SplitterTop = New Infragistics.Win.Misc.UltraSplitter
      Me.PanelTop = New Infragistics.Win.Misc.UltraPanel
      Me.sampleInfo = New Infragistics.Extension.SampleInfoControl
      CType(Me.ultraFormManager1, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.MainPanel.ClientArea.SuspendLayout()
      Me.MainPanel.SuspendLayout()
      Me.PanelCenter.ClientArea.SuspendLayout()
      Me.PanelCenter.SuspendLayout()
      CType(Me.ultraDayView1, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.ultraMonthViewMulti1, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.PanelRight.ClientArea.SuspendLayout()
      Me.PanelRight.SuspendLayout()
      CType(Me.OwnersDropDown, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.OwnersGrid, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.AppointmentGrid, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.PanelTop.ClientArea.SuspendLayout()
      Me.PanelTop.SuspendLayout()
      Me.SuspendLayout()
      '
      'ultraFormManager1
      '
      Me.ultraFormManager1.Form = Me
      Me.ultraFormManager1.FormStyleSettings.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.RoundedWithWindowRegion
      Me.ultraFormManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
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
      Me.PanelCenter.ClientArea.Controls.Add(Me.ultraDayView1)
      Me.PanelCenter.ClientArea.Controls.Add(Me.ultraMonthViewMulti1)
      resources.ApplyResources(Me.PanelCenter, "PanelCenter")
      Me.PanelCenter.Name = "PanelCenter"
      '
      'ultraDayView1
      '
      resources.ApplyResources(Me.ultraDayView1, "ultraDayView1")
      Me.ultraDayView1.CalendarInfo = Me.ultraCalendarInfo1
      Me.ultraDayView1.Name = "ultraDayView1"
      '
      'ultraCalendarInfo1
      '
      '
      'DataBindingsForAppointments
      '
      Me.ultraCalendarInfo1.DataBindingsForAppointments.BindingContextControl = Me
      '
      'DataBindingsForOwners
      '
      Me.ultraCalendarInfo1.DataBindingsForOwners.BindingContextControl = Me
      '
      'ultraMonthViewMulti1
      '
      resources.ApplyResources(Me.ultraMonthViewMulti1, "ultraMonthViewMulti1")
      Me.ultraMonthViewMulti1.BackColor = System.Drawing.SystemColors.Window
      Me.ultraMonthViewMulti1.CalendarInfo = Me.ultraCalendarInfo1
      Me.ultraMonthViewMulti1.MonthDimensions = New System.Drawing.Size(3, 1)
      Me.ultraMonthViewMulti1.Name = "ultraMonthViewMulti1"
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
      Me.PanelRight.AutoScrollMinSize = New System.Drawing.Size(0, 498)
      Me.PanelRight.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
      '
      'PanelRight.ClientArea
      '
      Me.PanelRight.ClientArea.Controls.Add(Me.OwnersDropDown)
      Me.PanelRight.ClientArea.Controls.Add(Me.OwnersGrid)
      Me.PanelRight.ClientArea.Controls.Add(Me.AppointmentGrid)
      resources.ApplyResources(Me.PanelRight, "PanelRight")
      Me.PanelRight.Name = "PanelRight"
      '
      'OwnersDropDown
      '
      appearance1.BackColor = System.Drawing.SystemColors.Window
      appearance1.BorderColor = System.Drawing.SystemColors.InactiveCaption
      Me.OwnersDropDown.DisplayLayout.Appearance = appearance1
      Me.OwnersDropDown.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
      Me.OwnersDropDown.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
      appearance2.BackColor = System.Drawing.SystemColors.ActiveBorder
      appearance2.BackColor2 = System.Drawing.SystemColors.ControlDark
      appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
      appearance2.BorderColor = System.Drawing.SystemColors.Window
      Me.OwnersDropDown.DisplayLayout.GroupByBox.Appearance = appearance2
      appearance3.ForeColor = System.Drawing.SystemColors.GrayText
      Me.OwnersDropDown.DisplayLayout.GroupByBox.BandLabelAppearance = appearance3
      Me.OwnersDropDown.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
      appearance4.BackColor = System.Drawing.SystemColors.ControlLightLight
      appearance4.BackColor2 = System.Drawing.SystemColors.Control
      appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
      appearance4.ForeColor = System.Drawing.SystemColors.GrayText
      Me.OwnersDropDown.DisplayLayout.GroupByBox.PromptAppearance = appearance4
      Me.OwnersDropDown.DisplayLayout.MaxColScrollRegions = 1
      Me.OwnersDropDown.DisplayLayout.MaxRowScrollRegions = 1
      appearance5.BackColor = System.Drawing.SystemColors.Window
      appearance5.ForeColor = System.Drawing.SystemColors.ControlText
      Me.OwnersDropDown.DisplayLayout.Override.ActiveCellAppearance = appearance5
      appearance6.BackColor = System.Drawing.SystemColors.Highlight
      appearance6.ForeColor = System.Drawing.SystemColors.HighlightText
      Me.OwnersDropDown.DisplayLayout.Override.ActiveRowAppearance = appearance6
      Me.OwnersDropDown.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
      Me.OwnersDropDown.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
      appearance7.BackColor = System.Drawing.SystemColors.Window
      Me.OwnersDropDown.DisplayLayout.Override.CardAreaAppearance = appearance7
      appearance8.BorderColor = System.Drawing.Color.Silver
      appearance8.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
      Me.OwnersDropDown.DisplayLayout.Override.CellAppearance = appearance8
      Me.OwnersDropDown.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
      Me.OwnersDropDown.DisplayLayout.Override.CellPadding = 0
      appearance9.BackColor = System.Drawing.SystemColors.Control
      appearance9.BackColor2 = System.Drawing.SystemColors.ControlDark
      appearance9.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
      appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
      appearance9.BorderColor = System.Drawing.SystemColors.Window
      Me.OwnersDropDown.DisplayLayout.Override.GroupByRowAppearance = appearance9
      resources.ApplyResources(appearance10, "appearance10")
      Me.OwnersDropDown.DisplayLayout.Override.HeaderAppearance = appearance10
      Me.OwnersDropDown.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
      Me.OwnersDropDown.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
      appearance11.BackColor = System.Drawing.SystemColors.Window
      appearance11.BorderColor = System.Drawing.Color.Silver
      Me.OwnersDropDown.DisplayLayout.Override.RowAppearance = appearance11
      Me.OwnersDropDown.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
      appearance12.BackColor = System.Drawing.SystemColors.ControlLight
      Me.OwnersDropDown.DisplayLayout.Override.TemplateAddRowAppearance = appearance12
      Me.OwnersDropDown.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
      Me.OwnersDropDown.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
      Me.OwnersDropDown.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
      resources.ApplyResources(Me.OwnersDropDown, "OwnersDropDown")
      Me.OwnersDropDown.Name = "OwnersDropDown"
      '
      'OwnersGrid
      '
      resources.ApplyResources(Me.OwnersGrid, "OwnersGrid")
      appearance13.BackColor = System.Drawing.SystemColors.Window
      appearance13.BorderColor = System.Drawing.SystemColors.InactiveCaption
      Me.OwnersGrid.DisplayLayout.Appearance = appearance13
      Me.OwnersGrid.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
      Me.OwnersGrid.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
      appearance14.BackColor = System.Drawing.SystemColors.ActiveBorder
      appearance14.BackColor2 = System.Drawing.SystemColors.ControlDark
      appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
      appearance14.BorderColor = System.Drawing.SystemColors.Window
      Me.OwnersGrid.DisplayLayout.GroupByBox.Appearance = appearance14
      appearance15.ForeColor = System.Drawing.SystemColors.GrayText
      Me.OwnersGrid.DisplayLayout.GroupByBox.BandLabelAppearance = appearance15
      Me.OwnersGrid.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
      appearance16.BackColor = System.Drawing.SystemColors.ControlLightLight
      appearance16.BackColor2 = System.Drawing.SystemColors.Control
      appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
      appearance16.ForeColor = System.Drawing.SystemColors.GrayText
      Me.OwnersGrid.DisplayLayout.GroupByBox.PromptAppearance = appearance16
      Me.OwnersGrid.DisplayLayout.MaxColScrollRegions = 1
      Me.OwnersGrid.DisplayLayout.MaxRowScrollRegions = 1
      appearance17.BackColor = System.Drawing.SystemColors.Window
      appearance17.ForeColor = System.Drawing.SystemColors.ControlText
      Me.OwnersGrid.DisplayLayout.Override.ActiveCellAppearance = appearance17
      appearance18.BackColor = System.Drawing.SystemColors.Highlight
      appearance18.ForeColor = System.Drawing.SystemColors.HighlightText
      Me.OwnersGrid.DisplayLayout.Override.ActiveRowAppearance = appearance18
      Me.OwnersGrid.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
      Me.OwnersGrid.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
      appearance19.BackColor = System.Drawing.SystemColors.Window
      Me.OwnersGrid.DisplayLayout.Override.CardAreaAppearance = appearance19
      appearance20.BorderColor = System.Drawing.Color.Silver
      appearance20.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
      Me.OwnersGrid.DisplayLayout.Override.CellAppearance = appearance20
      Me.OwnersGrid.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
      Me.OwnersGrid.DisplayLayout.Override.CellPadding = 0
      appearance21.BackColor = System.Drawing.SystemColors.Control
      appearance21.BackColor2 = System.Drawing.SystemColors.ControlDark
      appearance21.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
      appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
      appearance21.BorderColor = System.Drawing.SystemColors.Window
      Me.OwnersGrid.DisplayLayout.Override.GroupByRowAppearance = appearance21
      resources.ApplyResources(appearance22, "appearance22")
      Me.OwnersGrid.DisplayLayout.Override.HeaderAppearance = appearance22
      Me.OwnersGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
      Me.OwnersGrid.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
      appearance23.BackColor = System.Drawing.SystemColors.Window
      appearance23.BorderColor = System.Drawing.Color.Silver
      Me.OwnersGrid.DisplayLayout.Override.RowAppearance = appearance23
      Me.OwnersGrid.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
      appearance24.BackColor = System.Drawing.SystemColors.ControlLight
      Me.OwnersGrid.DisplayLayout.Override.TemplateAddRowAppearance = appearance24
      Me.OwnersGrid.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
      Me.OwnersGrid.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
      Me.OwnersGrid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
      Me.OwnersGrid.Name = "OwnersGrid"
      '
      'AppointmentGrid
      '
      resources.ApplyResources(Me.AppointmentGrid, "AppointmentGrid")
      appearance25.BackColor = System.Drawing.SystemColors.Window
      appearance25.BorderColor = System.Drawing.SystemColors.InactiveCaption
      Me.AppointmentGrid.DisplayLayout.Appearance = appearance25
      Me.AppointmentGrid.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
      Me.AppointmentGrid.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
      appearance26.BackColor = System.Drawing.SystemColors.ActiveBorder
      appearance26.BackColor2 = System.Drawing.SystemColors.ControlDark
      appearance26.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
      appearance26.BorderColor = System.Drawing.SystemColors.Window
      Me.AppointmentGrid.DisplayLayout.GroupByBox.Appearance = appearance26
      appearance27.ForeColor = System.Drawing.SystemColors.GrayText
      Me.AppointmentGrid.DisplayLayout.GroupByBox.BandLabelAppearance = appearance27
      Me.AppointmentGrid.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
      appearance28.BackColor = System.Drawing.SystemColors.ControlLightLight
      appearance28.BackColor2 = System.Drawing.SystemColors.Control
      appearance28.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
      appearance28.ForeColor = System.Drawing.SystemColors.GrayText
      Me.AppointmentGrid.DisplayLayout.GroupByBox.PromptAppearance = appearance28
      Me.AppointmentGrid.DisplayLayout.MaxColScrollRegions = 1
      Me.AppointmentGrid.DisplayLayout.MaxRowScrollRegions = 1
      appearance29.BackColor = System.Drawing.SystemColors.Window
      appearance29.ForeColor = System.Drawing.SystemColors.ControlText
      Me.AppointmentGrid.DisplayLayout.Override.ActiveCellAppearance = appearance29
      appearance30.BackColor = System.Drawing.SystemColors.Highlight
      appearance30.ForeColor = System.Drawing.SystemColors.HighlightText
      Me.AppointmentGrid.DisplayLayout.Override.ActiveRowAppearance = appearance30
      Me.AppointmentGrid.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
      Me.AppointmentGrid.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
      appearance31.BackColor = System.Drawing.SystemColors.Window
      Me.AppointmentGrid.DisplayLayout.Override.CardAreaAppearance = appearance31
      appearance32.BorderColor = System.Drawing.Color.Silver
      appearance32.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
      Me.AppointmentGrid.DisplayLayout.Override.CellAppearance = appearance32
      Me.AppointmentGrid.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
      Me.AppointmentGrid.DisplayLayout.Override.CellPadding = 0
      appearance33.BackColor = System.Drawing.SystemColors.Control
      appearance33.BackColor2 = System.Drawing.SystemColors.ControlDark
      appearance33.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
      appearance33.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
      appearance33.BorderColor = System.Drawing.SystemColors.Window
      Me.AppointmentGrid.DisplayLayout.Override.GroupByRowAppearance = appearance33
      resources.ApplyResources(appearance34, "appearance34")
      Me.AppointmentGrid.DisplayLayout.Override.HeaderAppearance = appearance34
      Me.AppointmentGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
      Me.AppointmentGrid.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
      appearance35.BackColor = System.Drawing.SystemColors.Window
      appearance35.BorderColor = System.Drawing.Color.Silver
      Me.AppointmentGrid.DisplayLayout.Override.RowAppearance = appearance35
      Me.AppointmentGrid.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
      appearance36.BackColor = System.Drawing.SystemColors.ControlLight
      Me.AppointmentGrid.DisplayLayout.Override.TemplateAddRowAppearance = appearance36
      Me.AppointmentGrid.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
      Me.AppointmentGrid.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
      Me.AppointmentGrid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
      Me.AppointmentGrid.Name = "AppointmentGrid"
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
      'sampleInfo
      '
      Me.sampleInfo.BackColor = System.Drawing.Color.Transparent
      resources.ApplyResources(Me.sampleInfo, "sampleInfo")
      Me.sampleInfo.Name = "sampleInfo"
      Me.sampleInfo.SampleCodeCSharp = ""
      Me.sampleInfo.SampleCodeVBasic = ""
      Me.sampleInfo.SampleDescription = "TODO: set sample description in code-behind"
      Me.sampleInfo.SampleTitle = "Code Sample Viewer"
      '
      'DataBinding
      '
      resources.ApplyResources(Me, "$this")
      Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
      Me.Controls.Add(Me.MainPanel)
      Me.Controls.Add(Me._CardView_UltraFormManager_Dock_Area_Left)
      Me.Controls.Add(Me._CardView_UltraFormManager_Dock_Area_Right)
      Me.Controls.Add(Me._CardView_UltraFormManager_Dock_Area_Top)
      Me.Controls.Add(Me._CardView_UltraFormManager_Dock_Area_Bottom)
      Me.Name = "DataBinding"
      AddHandler Me.Load, New System.EventHandler(AddressOf Me.Form1Load)
      CType(Me.ultraFormManager1, System.ComponentModel.ISupportInitialize).EndInit()
      Me.MainPanel.ClientArea.ResumeLayout(False)
      Me.MainPanel.ResumeLayout(False)
      Me.PanelCenter.ClientArea.ResumeLayout(False)
      Me.PanelCenter.ResumeLayout(False)
      CType(Me.ultraDayView1, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.ultraMonthViewMulti1, System.ComponentModel.ISupportInitialize).EndInit()
      Me.PanelRight.ClientArea.ResumeLayout(False)
      Me.PanelRight.ResumeLayout(False)
      CType(Me.OwnersDropDown, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.OwnersGrid, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.AppointmentGrid, System.ComponentModel.ISupportInitialize).EndInit()
      Me.PanelTop.ClientArea.ResumeLayout(False)
      Me.PanelTop.ResumeLayout(False)
      Me.ResumeLayout(False)

   End Sub

End Class
