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
    Friend WithEvents UltraFormManager1 As Infragistics.Win.UltraWinForm.UltraFormManager
    Friend WithEvents _Form1_UltraFormManager_Dock_Area_Left As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _Form1_UltraFormManager_Dock_Area_Right As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _Form1_UltraFormManager_Dock_Area_Top As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _Form1_UltraFormManager_Dock_Area_Bottom As Infragistics.Win.UltraWinForm.UltraFormDockArea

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
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem3 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem4 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem5 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem6 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem7 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem8 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem9 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem10 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem11 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem12 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SampleForm))
        Me.UltraFormManager1 = New Infragistics.Win.UltraWinForm.UltraFormManager(Me.components)
        Me._Form1_UltraFormManager_Dock_Area_Left = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._Form1_UltraFormManager_Dock_Area_Right = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._Form1_UltraFormManager_Dock_Area_Top = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._Form1_UltraFormManager_Dock_Area_Bottom = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me.MainPanel = New Infragistics.Win.Misc.UltraPanel()
        Me.PanelCenter = New Infragistics.Win.Misc.UltraPanel()
        Me.ultraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.SplitterRight = New Infragistics.Win.Misc.UltraSplitter()
        Me.PanelRight = New Infragistics.Win.Misc.UltraPanel()
        Me.gbxElectricityProduction = New Infragistics.Win.Misc.UltraGroupBox()
        Me.optionElectricityProduction = New Infragistics.Win.UltraWinEditors.UltraOptionSet()
        Me.gbxBirthRate = New Infragistics.Win.Misc.UltraGroupBox()
        Me.optionBirthRate = New Infragistics.Win.UltraWinEditors.UltraOptionSet()
        Me.gbxCountryName = New Infragistics.Win.Misc.UltraGroupBox()
        Me.optionName = New Infragistics.Win.UltraWinEditors.UltraOptionSet()
        Me.gbxCountryCode = New Infragistics.Win.Misc.UltraGroupBox()
        Me.optionCode = New Infragistics.Win.UltraWinEditors.UltraOptionSet()
        Me.SplitterTop = New Infragistics.Win.Misc.UltraSplitter()
        Me.PanelTop = New Infragistics.Win.Misc.UltraPanel()
        Me.sampleInfo = New Infragistics.Extension.SampleInfoControl()
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainPanel.ClientArea.SuspendLayout()
        Me.MainPanel.SuspendLayout()
        Me.PanelCenter.ClientArea.SuspendLayout()
        Me.PanelCenter.SuspendLayout()
        CType(Me.ultraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelRight.ClientArea.SuspendLayout()
        Me.PanelRight.SuspendLayout()
        CType(Me.gbxElectricityProduction, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxElectricityProduction.SuspendLayout()
        CType(Me.optionElectricityProduction, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbxBirthRate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxBirthRate.SuspendLayout()
        CType(Me.optionBirthRate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbxCountryName, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxCountryName.SuspendLayout()
        CType(Me.optionName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbxCountryCode, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxCountryCode.SuspendLayout()
        CType(Me.optionCode, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelTop.ClientArea.SuspendLayout()
        Me.PanelTop.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraFormManager1
        '
        Me.UltraFormManager1.Form = Me
        Me.UltraFormManager1.FormStyleSettings.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.Ribbon
        Me.UltraFormManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        '_Form1_UltraFormManager_Dock_Area_Left
        '
        Me._Form1_UltraFormManager_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form1_UltraFormManager_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._Form1_UltraFormManager_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Left
        Me._Form1_UltraFormManager_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form1_UltraFormManager_Dock_Area_Left.FormManager = Me.UltraFormManager1
        Me._Form1_UltraFormManager_Dock_Area_Left.InitialResizeAreaExtent = 8
        resources.ApplyResources(Me._Form1_UltraFormManager_Dock_Area_Left, "_Form1_UltraFormManager_Dock_Area_Left")
        Me._Form1_UltraFormManager_Dock_Area_Left.Name = "_Form1_UltraFormManager_Dock_Area_Left"
        '
        '_Form1_UltraFormManager_Dock_Area_Right
        '
        Me._Form1_UltraFormManager_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form1_UltraFormManager_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._Form1_UltraFormManager_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Right
        Me._Form1_UltraFormManager_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form1_UltraFormManager_Dock_Area_Right.FormManager = Me.UltraFormManager1
        Me._Form1_UltraFormManager_Dock_Area_Right.InitialResizeAreaExtent = 8
        resources.ApplyResources(Me._Form1_UltraFormManager_Dock_Area_Right, "_Form1_UltraFormManager_Dock_Area_Right")
        Me._Form1_UltraFormManager_Dock_Area_Right.Name = "_Form1_UltraFormManager_Dock_Area_Right"
        '
        '_Form1_UltraFormManager_Dock_Area_Top
        '
        Me._Form1_UltraFormManager_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form1_UltraFormManager_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._Form1_UltraFormManager_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Top
        Me._Form1_UltraFormManager_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form1_UltraFormManager_Dock_Area_Top.FormManager = Me.UltraFormManager1
        resources.ApplyResources(Me._Form1_UltraFormManager_Dock_Area_Top, "_Form1_UltraFormManager_Dock_Area_Top")
        Me._Form1_UltraFormManager_Dock_Area_Top.Name = "_Form1_UltraFormManager_Dock_Area_Top"
        '
        '_Form1_UltraFormManager_Dock_Area_Bottom
        '
        Me._Form1_UltraFormManager_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form1_UltraFormManager_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._Form1_UltraFormManager_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Bottom
        Me._Form1_UltraFormManager_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form1_UltraFormManager_Dock_Area_Bottom.FormManager = Me.UltraFormManager1
        Me._Form1_UltraFormManager_Dock_Area_Bottom.InitialResizeAreaExtent = 8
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
        Me.PanelCenter.ClientArea.Controls.Add(Me.ultraGrid1)
        resources.ApplyResources(Me.PanelCenter, "PanelCenter")
        Me.PanelCenter.Name = "PanelCenter"
        '
        'ultraGrid1
        '
        resources.ApplyResources(Me.ultraGrid1, "ultraGrid1")
        Appearance1.BackColor = System.Drawing.SystemColors.Window
        Appearance1.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ultraGrid1.DisplayLayout.Appearance = Appearance1
        Me.ultraGrid1.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ultraGrid1.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance2.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance2.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance2.BorderColor = System.Drawing.SystemColors.Window
        Me.ultraGrid1.DisplayLayout.GroupByBox.Appearance = Appearance2
        Appearance3.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ultraGrid1.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance3
        Me.ultraGrid1.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance4.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance4.BackColor2 = System.Drawing.SystemColors.Control
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance4.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ultraGrid1.DisplayLayout.GroupByBox.PromptAppearance = Appearance4
        Me.ultraGrid1.DisplayLayout.MaxColScrollRegions = 1
        Me.ultraGrid1.DisplayLayout.MaxRowScrollRegions = 1
        Appearance5.BackColor = System.Drawing.SystemColors.Window
        Appearance5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ultraGrid1.DisplayLayout.Override.ActiveCellAppearance = Appearance5
        Appearance6.BackColor = System.Drawing.SystemColors.Highlight
        Appearance6.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ultraGrid1.DisplayLayout.Override.ActiveRowAppearance = Appearance6
        Me.ultraGrid1.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ultraGrid1.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance7.BackColor = System.Drawing.SystemColors.Window
        Me.ultraGrid1.DisplayLayout.Override.CardAreaAppearance = Appearance7
        Appearance8.BorderColor = System.Drawing.Color.Silver
        Appearance8.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ultraGrid1.DisplayLayout.Override.CellAppearance = Appearance8
        Me.ultraGrid1.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.ultraGrid1.DisplayLayout.Override.CellPadding = 0
        Appearance9.BackColor = System.Drawing.SystemColors.Control
        Appearance9.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance9.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance9.BorderColor = System.Drawing.SystemColors.Window
        Me.ultraGrid1.DisplayLayout.Override.GroupByRowAppearance = Appearance9
        resources.ApplyResources(Appearance10, "Appearance10")
        Me.ultraGrid1.DisplayLayout.Override.HeaderAppearance = Appearance10
        Me.ultraGrid1.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ultraGrid1.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance11.BackColor = System.Drawing.SystemColors.Window
        Appearance11.BorderColor = System.Drawing.Color.Silver
        Me.ultraGrid1.DisplayLayout.Override.RowAppearance = Appearance11
        Me.ultraGrid1.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance12.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ultraGrid1.DisplayLayout.Override.TemplateAddRowAppearance = Appearance12
        Me.ultraGrid1.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ultraGrid1.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ultraGrid1.DisplayLayout.UseFixedHeaders = True
        Me.ultraGrid1.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ultraGrid1.Name = "ultraGrid1"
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
        Me.PanelRight.ClientArea.Controls.Add(Me.gbxElectricityProduction)
        Me.PanelRight.ClientArea.Controls.Add(Me.gbxBirthRate)
        Me.PanelRight.ClientArea.Controls.Add(Me.gbxCountryName)
        Me.PanelRight.ClientArea.Controls.Add(Me.gbxCountryCode)
        resources.ApplyResources(Me.PanelRight, "PanelRight")
        Me.PanelRight.Name = "PanelRight"
        '
        'gbxElectricityProduction
        '
        resources.ApplyResources(Me.gbxElectricityProduction, "gbxElectricityProduction")
        Me.gbxElectricityProduction.Controls.Add(Me.optionElectricityProduction)
        Me.gbxElectricityProduction.Name = "gbxElectricityProduction"
        '
        'optionElectricityProduction
        '
        Me.optionElectricityProduction.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.optionElectricityProduction.CheckedIndex = 2
        ValueListItem1.DataValue = "Left"
        resources.ApplyResources(ValueListItem1, "valueListItem4")
        ValueListItem1.ForceApplyResources = ""
        ValueListItem2.DataValue = "Right"
        resources.ApplyResources(ValueListItem2, "valueListItem16")
        ValueListItem2.ForceApplyResources = ""
        ValueListItem3.CheckState = System.Windows.Forms.CheckState.Checked
        ValueListItem3.DataValue = "Default"
        resources.ApplyResources(ValueListItem3, "valueListItem5")
        ValueListItem3.ForceApplyResources = ""
        Me.optionElectricityProduction.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2, ValueListItem3})
        Me.optionElectricityProduction.ItemSpacingHorizontal = 20
        Me.optionElectricityProduction.ItemSpacingVertical = 4
        resources.ApplyResources(Me.optionElectricityProduction, "optionElectricityProduction")
        Me.optionElectricityProduction.Name = "optionElectricityProduction"
        Me.optionElectricityProduction.Tag = "ElectricityProduction"
        '
        'gbxBirthRate
        '
        resources.ApplyResources(Me.gbxBirthRate, "gbxBirthRate")
        Me.gbxBirthRate.Controls.Add(Me.optionBirthRate)
        Me.gbxBirthRate.Name = "gbxBirthRate"
        '
        'optionBirthRate
        '
        Me.optionBirthRate.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.optionBirthRate.CheckedIndex = 2
        ValueListItem4.DataValue = "Left"
        resources.ApplyResources(ValueListItem4, "valueListItem1")
        ValueListItem4.ForceApplyResources = ""
        ValueListItem5.DataValue = "Right"
        resources.ApplyResources(ValueListItem5, "valueListItem3")
        ValueListItem5.ForceApplyResources = ""
        ValueListItem6.CheckState = System.Windows.Forms.CheckState.Checked
        ValueListItem6.DataValue = "Default"
        resources.ApplyResources(ValueListItem6, "valueListItem2")
        ValueListItem6.ForceApplyResources = ""
        Me.optionBirthRate.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem4, ValueListItem5, ValueListItem6})
        Me.optionBirthRate.ItemSpacingHorizontal = 20
        Me.optionBirthRate.ItemSpacingVertical = 4
        resources.ApplyResources(Me.optionBirthRate, "optionBirthRate")
        Me.optionBirthRate.Name = "optionBirthRate"
        Me.optionBirthRate.Tag = "BirthRate"
        '
        'gbxCountryName
        '
        resources.ApplyResources(Me.gbxCountryName, "gbxCountryName")
        Me.gbxCountryName.Controls.Add(Me.optionName)
        Me.gbxCountryName.Name = "gbxCountryName"
        '
        'optionName
        '
        Me.optionName.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.optionName.CheckedIndex = 2
        ValueListItem7.DataValue = "Left"
        resources.ApplyResources(ValueListItem7, "valueListItem9")
        ValueListItem7.ForceApplyResources = ""
        ValueListItem8.DataValue = "Right"
        resources.ApplyResources(ValueListItem8, "valueListItem15")
        ValueListItem8.ForceApplyResources = ""
        ValueListItem9.CheckState = System.Windows.Forms.CheckState.Checked
        ValueListItem9.DataValue = "Default"
        resources.ApplyResources(ValueListItem9, "valueListItem10")
        ValueListItem9.ForceApplyResources = ""
        Me.optionName.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem7, ValueListItem8, ValueListItem9})
        Me.optionName.ItemSpacingHorizontal = 20
        Me.optionName.ItemSpacingVertical = 4
        resources.ApplyResources(Me.optionName, "optionName")
        Me.optionName.Name = "optionName"
        Me.optionName.Tag = "CountryName"
        '
        'gbxCountryCode
        '
        resources.ApplyResources(Me.gbxCountryCode, "gbxCountryCode")
        Me.gbxCountryCode.Controls.Add(Me.optionCode)
        Me.gbxCountryCode.Name = "gbxCountryCode"
        '
        'optionCode
        '
        Me.optionCode.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.optionCode.CheckedIndex = 2
        ValueListItem10.DataValue = "Left"
        resources.ApplyResources(ValueListItem10, "valueListItem8")
        ValueListItem10.ForceApplyResources = ""
        ValueListItem11.DataValue = "Right"
        resources.ApplyResources(ValueListItem11, "valueListItem21")
        ValueListItem11.ForceApplyResources = ""
        ValueListItem12.CheckState = System.Windows.Forms.CheckState.Checked
        ValueListItem12.DataValue = "Default"
        resources.ApplyResources(ValueListItem12, "valueListItem20")
        ValueListItem12.ForceApplyResources = ""
        Me.optionCode.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem10, ValueListItem11, ValueListItem12})
        Me.optionCode.ItemSpacingHorizontal = 20
        Me.optionCode.ItemSpacingVertical = 4
        resources.ApplyResources(Me.optionCode, "optionCode")
        Me.optionCode.Name = "optionCode"
        Me.optionCode.Tag = "CountryCode"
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
        resources.ApplyResources(Me.sampleInfo, "sampleInfo")
        Me.sampleInfo.Name = "sampleInfo"
        Me.sampleInfo.SampleCodeCSharp = Nothing
        Me.sampleInfo.SampleCodeVBasic = ""
        Me.sampleInfo.SampleDescription = "TODO: set sample description in code-behind"
        Me.sampleInfo.SampleTitle = "Code Sample Viewer"
        '
        'Form1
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
        CType(Me.ultraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelRight.ClientArea.ResumeLayout(False)
        Me.PanelRight.ResumeLayout(False)
        CType(Me.gbxElectricityProduction, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxElectricityProduction.ResumeLayout(False)
        CType(Me.optionElectricityProduction, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gbxBirthRate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxBirthRate.ResumeLayout(False)
        CType(Me.optionBirthRate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gbxCountryName, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxCountryName.ResumeLayout(False)
        CType(Me.optionName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gbxCountryCode, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxCountryCode.ResumeLayout(False)
        CType(Me.optionCode, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelTop.ClientArea.ResumeLayout(False)
        Me.PanelTop.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#Region "Sample Specific"
    Friend WithEvents MainPanel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents SplitterTop As Infragistics.Win.Misc.UltraSplitter
    Friend WithEvents PanelTop As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents SplitterRight As Infragistics.Win.Misc.UltraSplitter
    Friend WithEvents PanelRight As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents PanelCenter As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents sampleInfo As Infragistics.Extension.SampleInfoControl
    Private WithEvents ultraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Private WithEvents gbxElectricityProduction As Infragistics.Win.Misc.UltraGroupBox
    Private WithEvents optionElectricityProduction As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Private WithEvents gbxBirthRate As Infragistics.Win.Misc.UltraGroupBox
    Private WithEvents optionBirthRate As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Private WithEvents gbxCountryName As Infragistics.Win.Misc.UltraGroupBox
    Private WithEvents optionName As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Private WithEvents gbxCountryCode As Infragistics.Win.Misc.UltraGroupBox
    Private WithEvents optionCode As Infragistics.Win.UltraWinEditors.UltraOptionSet

#End Region


End Class
