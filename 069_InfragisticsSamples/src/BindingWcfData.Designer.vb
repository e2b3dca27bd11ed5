<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BindingWcfData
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
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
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
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Key", 0)
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Value", 1, Nothing, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Ascending, False)
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand3 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Key", 0)
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Value", 1, Nothing, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Ascending, False)
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BindingWcfData))
        Me.ultraFormManager1 = New Infragistics.Win.UltraWinForm.UltraFormManager(Me.components)
        Me._CardView_UltraFormManager_Dock_Area_Top = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._CardView_UltraFormManager_Dock_Area_Bottom = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._CardView_UltraFormManager_Dock_Area_Left = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._CardView_UltraFormManager_Dock_Area_Right = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me.MainPanel = New Infragistics.Win.Misc.UltraPanel()
        Me.PanelCenter = New Infragistics.Win.Misc.UltraPanel()
        Me.SplitterRight = New Infragistics.Win.Misc.UltraSplitter()
        Me.PanelRight = New Infragistics.Win.Misc.UltraPanel()
        Me.chkShowSeriesTrendline = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.cmbTrendline = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.lblDataAxisY = New Infragistics.Win.Misc.UltraLabel()
        Me.cmbDataAxisY = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.cmbDataAxisX = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.lblDataAxisX = New Infragistics.Win.Misc.UltraLabel()
        Me.SplitterTop = New Infragistics.Win.Misc.UltraSplitter()
        Me.PanelTop = New Infragistics.Win.Misc.UltraPanel()
        Me.sampleInfo = New Infragistics.Extension.SampleInfoControl()
        CType(Me.ultraFormManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainPanel.ClientArea.SuspendLayout()
        Me.MainPanel.SuspendLayout()
        Me.PanelCenter.SuspendLayout()
        Me.PanelRight.ClientArea.SuspendLayout()
        Me.PanelRight.SuspendLayout()
        CType(Me.chkShowSeriesTrendline, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbTrendline, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbDataAxisY, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbDataAxisX, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelTop.ClientArea.SuspendLayout()
        Me.PanelTop.SuspendLayout()
        Me.SuspendLayout()
        '
        'ultraFormManager1
        '
        Me.ultraFormManager1.Form = Me
        Me.ultraFormManager1.FormStyleSettings.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.StandardWithRibbon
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
        resources.ApplyResources(Me.PanelCenter, "PanelCenter")
        Me.PanelCenter.Name = "PanelCenter"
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
        Me.PanelRight.ClientArea.Controls.Add(Me.chkShowSeriesTrendline)
        Me.PanelRight.ClientArea.Controls.Add(Me.cmbTrendline)
        Me.PanelRight.ClientArea.Controls.Add(Me.lblDataAxisY)
        Me.PanelRight.ClientArea.Controls.Add(Me.cmbDataAxisY)
        Me.PanelRight.ClientArea.Controls.Add(Me.cmbDataAxisX)
        Me.PanelRight.ClientArea.Controls.Add(Me.lblDataAxisX)
        resources.ApplyResources(Me.PanelRight, "PanelRight")
        Me.PanelRight.Name = "PanelRight"
        '
        'chkShowSeriesTrendline
        '
        Me.chkShowSeriesTrendline.Checked = True
        Me.chkShowSeriesTrendline.CheckState = System.Windows.Forms.CheckState.Checked
        resources.ApplyResources(Me.chkShowSeriesTrendline, "chkShowSeriesTrendline")
        Me.chkShowSeriesTrendline.Name = "chkShowSeriesTrendline"
        '
        'cmbTrendline
        '
        resources.ApplyResources(Me.cmbTrendline, "cmbTrendline")
        Appearance1.BackColor = System.Drawing.SystemColors.Window
        Appearance1.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cmbTrendline.DisplayLayout.Appearance = Appearance1
        UltraGridBand1.ColHeadersVisible = False
        Me.cmbTrendline.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.cmbTrendline.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cmbTrendline.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance2.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance2.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance2.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbTrendline.DisplayLayout.GroupByBox.Appearance = Appearance2
        Appearance3.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbTrendline.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance3
        Me.cmbTrendline.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance4.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance4.BackColor2 = System.Drawing.SystemColors.Control
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance4.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbTrendline.DisplayLayout.GroupByBox.PromptAppearance = Appearance4
        Me.cmbTrendline.DisplayLayout.MaxColScrollRegions = 1
        Me.cmbTrendline.DisplayLayout.MaxRowScrollRegions = 1
        Appearance5.BackColor = System.Drawing.SystemColors.Window
        Appearance5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmbTrendline.DisplayLayout.Override.ActiveCellAppearance = Appearance5
        Appearance6.BackColor = System.Drawing.SystemColors.Highlight
        Appearance6.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cmbTrendline.DisplayLayout.Override.ActiveRowAppearance = Appearance6
        Me.cmbTrendline.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cmbTrendline.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance7.BackColor = System.Drawing.SystemColors.Window
        Me.cmbTrendline.DisplayLayout.Override.CardAreaAppearance = Appearance7
        Appearance8.BorderColor = System.Drawing.Color.Silver
        Appearance8.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cmbTrendline.DisplayLayout.Override.CellAppearance = Appearance8
        Me.cmbTrendline.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cmbTrendline.DisplayLayout.Override.CellPadding = 0
        Appearance9.BackColor = System.Drawing.SystemColors.Control
        Appearance9.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance9.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance9.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbTrendline.DisplayLayout.Override.GroupByRowAppearance = Appearance9
        resources.ApplyResources(Appearance10, "Appearance10")
        Me.cmbTrendline.DisplayLayout.Override.HeaderAppearance = Appearance10
        Me.cmbTrendline.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cmbTrendline.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance11.BackColor = System.Drawing.SystemColors.Window
        Appearance11.BorderColor = System.Drawing.Color.Silver
        Me.cmbTrendline.DisplayLayout.Override.RowAppearance = Appearance11
        Me.cmbTrendline.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance12.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cmbTrendline.DisplayLayout.Override.TemplateAddRowAppearance = Appearance12
        Me.cmbTrendline.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cmbTrendline.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cmbTrendline.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cmbTrendline.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cmbTrendline.DropDownWidth = 200
        Me.cmbTrendline.MaxDropDownItems = 15
        Me.cmbTrendline.Name = "cmbTrendline"
        '
        'lblDataAxisY
        '
        resources.ApplyResources(Appearance13, "Appearance13")
        Me.lblDataAxisY.Appearance = Appearance13
        resources.ApplyResources(Me.lblDataAxisY, "lblDataAxisY")
        Me.lblDataAxisY.Name = "lblDataAxisY"
        '
        'cmbDataAxisY
        '
        resources.ApplyResources(Me.cmbDataAxisY, "cmbDataAxisY")
        Appearance14.BackColor = System.Drawing.SystemColors.Window
        Appearance14.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cmbDataAxisY.DisplayLayout.Appearance = Appearance14
        UltraGridBand2.ColHeadersVisible = False
        Appearance15.ForeColor = System.Drawing.Color.Red
        UltraGridColumn1.CellAppearance = Appearance15
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn1.Hidden = True
        UltraGridColumn2.ColSpan = CType(4, Short)
        UltraGridColumn2.Header.VisiblePosition = 1
        UltraGridColumn2.Width = 270
        UltraGridBand2.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2})
        Me.cmbDataAxisY.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.cmbDataAxisY.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cmbDataAxisY.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance16.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance16.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance16.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbDataAxisY.DisplayLayout.GroupByBox.Appearance = Appearance16
        Appearance17.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbDataAxisY.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance17
        Me.cmbDataAxisY.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance18.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance18.BackColor2 = System.Drawing.SystemColors.Control
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance18.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbDataAxisY.DisplayLayout.GroupByBox.PromptAppearance = Appearance18
        Me.cmbDataAxisY.DisplayLayout.MaxColScrollRegions = 1
        Me.cmbDataAxisY.DisplayLayout.MaxRowScrollRegions = 1
        Appearance19.BackColor = System.Drawing.SystemColors.Window
        Appearance19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmbDataAxisY.DisplayLayout.Override.ActiveCellAppearance = Appearance19
        Appearance20.BackColor = System.Drawing.SystemColors.Highlight
        Appearance20.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cmbDataAxisY.DisplayLayout.Override.ActiveRowAppearance = Appearance20
        Me.cmbDataAxisY.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cmbDataAxisY.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance21.BackColor = System.Drawing.SystemColors.Window
        Me.cmbDataAxisY.DisplayLayout.Override.CardAreaAppearance = Appearance21
        Appearance22.BorderColor = System.Drawing.Color.Silver
        Appearance22.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cmbDataAxisY.DisplayLayout.Override.CellAppearance = Appearance22
        Me.cmbDataAxisY.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cmbDataAxisY.DisplayLayout.Override.CellPadding = 0
        Appearance23.BackColor = System.Drawing.SystemColors.Control
        Appearance23.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance23.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance23.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbDataAxisY.DisplayLayout.Override.GroupByRowAppearance = Appearance23
        resources.ApplyResources(Appearance24, "Appearance24")
        Me.cmbDataAxisY.DisplayLayout.Override.HeaderAppearance = Appearance24
        Me.cmbDataAxisY.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cmbDataAxisY.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance25.BackColor = System.Drawing.SystemColors.Window
        Appearance25.BorderColor = System.Drawing.Color.Silver
        Me.cmbDataAxisY.DisplayLayout.Override.RowAppearance = Appearance25
        Me.cmbDataAxisY.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance26.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cmbDataAxisY.DisplayLayout.Override.TemplateAddRowAppearance = Appearance26
        Me.cmbDataAxisY.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cmbDataAxisY.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cmbDataAxisY.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cmbDataAxisY.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cmbDataAxisY.DropDownWidth = 200
        Me.cmbDataAxisY.MaxDropDownItems = 15
        Me.cmbDataAxisY.Name = "cmbDataAxisY"
        '
        'cmbDataAxisX
        '
        resources.ApplyResources(Me.cmbDataAxisX, "cmbDataAxisX")
        Appearance27.BackColor = System.Drawing.SystemColors.Window
        Appearance27.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cmbDataAxisX.DisplayLayout.Appearance = Appearance27
        UltraGridBand3.ColHeadersVisible = False
        Appearance28.ForeColor = System.Drawing.Color.Red
        UltraGridColumn3.CellAppearance = Appearance28
        UltraGridColumn3.Header.VisiblePosition = 0
        UltraGridColumn3.Hidden = True
        UltraGridColumn4.ColSpan = CType(4, Short)
        UltraGridColumn4.Header.VisiblePosition = 1
        UltraGridColumn4.Width = 270
        UltraGridBand3.Columns.AddRange(New Object() {UltraGridColumn3, UltraGridColumn4})
        Me.cmbDataAxisX.DisplayLayout.BandsSerializer.Add(UltraGridBand3)
        Me.cmbDataAxisX.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cmbDataAxisX.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance29.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance29.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance29.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance29.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbDataAxisX.DisplayLayout.GroupByBox.Appearance = Appearance29
        Appearance30.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbDataAxisX.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance30
        Me.cmbDataAxisX.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance31.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance31.BackColor2 = System.Drawing.SystemColors.Control
        Appearance31.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance31.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbDataAxisX.DisplayLayout.GroupByBox.PromptAppearance = Appearance31
        Me.cmbDataAxisX.DisplayLayout.MaxColScrollRegions = 1
        Me.cmbDataAxisX.DisplayLayout.MaxRowScrollRegions = 1
        Appearance32.BackColor = System.Drawing.SystemColors.Window
        Appearance32.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmbDataAxisX.DisplayLayout.Override.ActiveCellAppearance = Appearance32
        Appearance33.BackColor = System.Drawing.SystemColors.Highlight
        Appearance33.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cmbDataAxisX.DisplayLayout.Override.ActiveRowAppearance = Appearance33
        Me.cmbDataAxisX.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cmbDataAxisX.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance34.BackColor = System.Drawing.SystemColors.Window
        Me.cmbDataAxisX.DisplayLayout.Override.CardAreaAppearance = Appearance34
        Appearance35.BorderColor = System.Drawing.Color.Silver
        Appearance35.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cmbDataAxisX.DisplayLayout.Override.CellAppearance = Appearance35
        Me.cmbDataAxisX.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cmbDataAxisX.DisplayLayout.Override.CellPadding = 0
        Appearance36.BackColor = System.Drawing.SystemColors.Control
        Appearance36.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance36.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance36.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance36.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbDataAxisX.DisplayLayout.Override.GroupByRowAppearance = Appearance36
        resources.ApplyResources(Appearance37, "Appearance37")
        Me.cmbDataAxisX.DisplayLayout.Override.HeaderAppearance = Appearance37
        Me.cmbDataAxisX.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cmbDataAxisX.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance38.BackColor = System.Drawing.SystemColors.Window
        Appearance38.BorderColor = System.Drawing.Color.Silver
        Me.cmbDataAxisX.DisplayLayout.Override.RowAppearance = Appearance38
        Me.cmbDataAxisX.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance39.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cmbDataAxisX.DisplayLayout.Override.TemplateAddRowAppearance = Appearance39
        Me.cmbDataAxisX.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cmbDataAxisX.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cmbDataAxisX.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cmbDataAxisX.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cmbDataAxisX.DropDownWidth = 200
        Me.cmbDataAxisX.MaxDropDownItems = 15
        Me.cmbDataAxisX.Name = "cmbDataAxisX"
        '
        'lblDataAxisX
        '
        resources.ApplyResources(Appearance40, "Appearance40")
        Me.lblDataAxisX.Appearance = Appearance40
        resources.ApplyResources(Me.lblDataAxisX, "lblDataAxisX")
        Me.lblDataAxisX.Name = "lblDataAxisX"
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
        resources.ApplyResources(Me.sampleInfo, "sampleInfo")
        Me.sampleInfo.BackColor = System.Drawing.Color.Transparent
        Me.sampleInfo.Name = "sampleInfo"
        Me.sampleInfo.SampleCodeCSharp = resources.GetString("sampleInfo.SampleCodeCSharp")
        Me.sampleInfo.SampleCodeVBasic = Nothing
        Me.sampleInfo.SampleDescription = Nothing
        Me.sampleInfo.SampleTitle = "<span style='font-size:12pt;'>Code Viewer</span>"
        '
        'BindingWcfData
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.MainPanel)
        Me.Controls.Add(Me._CardView_UltraFormManager_Dock_Area_Left)
        Me.Controls.Add(Me._CardView_UltraFormManager_Dock_Area_Right)
        Me.Controls.Add(Me._CardView_UltraFormManager_Dock_Area_Top)
        Me.Controls.Add(Me._CardView_UltraFormManager_Dock_Area_Bottom)
        Me.Name = "BindingWcfData"
        CType(Me.ultraFormManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainPanel.ClientArea.ResumeLayout(False)
        Me.MainPanel.ResumeLayout(False)
        Me.PanelCenter.ResumeLayout(False)
        Me.PanelRight.ClientArea.ResumeLayout(False)
        Me.PanelRight.ClientArea.PerformLayout()
        Me.PanelRight.ResumeLayout(False)
        CType(Me.chkShowSeriesTrendline, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbTrendline, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbDataAxisY, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbDataAxisX, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelTop.ClientArea.ResumeLayout(False)
        Me.PanelTop.ClientArea.PerformLayout()
        Me.PanelTop.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Private WithEvents ultraFormManager1 As Win.UltraWinForm.UltraFormManager
    Private WithEvents MainPanel As Win.Misc.UltraPanel
    Private WithEvents PanelCenter As Win.Misc.UltraPanel
    Private WithEvents SplitterRight As Win.Misc.UltraSplitter
    Private WithEvents PanelRight As Win.Misc.UltraPanel
    Private WithEvents chkShowSeriesTrendline As Win.UltraWinEditors.UltraCheckEditor
    Private WithEvents cmbTrendline As Win.UltraWinGrid.UltraCombo
    Private WithEvents lblDataAxisY As Win.Misc.UltraLabel
    Private WithEvents cmbDataAxisY As Win.UltraWinGrid.UltraCombo
    Private WithEvents cmbDataAxisX As Win.UltraWinGrid.UltraCombo
    Private WithEvents lblDataAxisX As Win.Misc.UltraLabel
    Private WithEvents SplitterTop As Win.Misc.UltraSplitter
    Private WithEvents PanelTop As Win.Misc.UltraPanel
    Private WithEvents sampleInfo As Extension.SampleInfoControl
    Private WithEvents _CardView_UltraFormManager_Dock_Area_Left As Win.UltraWinForm.UltraFormDockArea
    Private WithEvents _CardView_UltraFormManager_Dock_Area_Right As Win.UltraWinForm.UltraFormDockArea
    Private WithEvents _CardView_UltraFormManager_Dock_Area_Top As Win.UltraWinForm.UltraFormDockArea
    Private WithEvents _CardView_UltraFormManager_Dock_Area_Bottom As Win.UltraWinForm.UltraFormDockArea
End Class
