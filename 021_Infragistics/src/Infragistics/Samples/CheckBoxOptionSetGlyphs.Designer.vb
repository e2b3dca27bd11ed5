Namespace Infragistics.Samples
Partial Class CheckBoxOptionSetGlyphs
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer = Nothing

    Protected Overrides Sub Dispose(disposing As Boolean)
        If disposing AndAlso (components IsNot Nothing) Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()

        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CheckBoxOptionSetGlyphs))
        Dim valueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim valueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ultraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim ultraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Me.ultraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.propGridCheckBox = New System.Windows.Forms.PropertyGrid()
        Me.ultraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.propGridOptionSet = New System.Windows.Forms.PropertyGrid()
        Me.ultraFormManager1 = New Infragistics.Win.UltraWinForm.UltraFormManager(Me.components)
        Me._CardView_UltraFormManager_Dock_Area_Left = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._CardView_UltraFormManager_Dock_Area_Right = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._CardView_UltraFormManager_Dock_Area_Top = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._CardView_UltraFormManager_Dock_Area_Bottom = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me.MainPanel = New Infragistics.Win.Misc.UltraPanel()
        Me.PanelCenter = New Infragistics.Win.Misc.UltraPanel()
        Me.chk1 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.chk3 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.ultraOptionSet1 = New Infragistics.Win.UltraWinEditors.UltraOptionSet()
        Me.chk2 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.SplitterRight = New Infragistics.Win.Misc.UltraSplitter()
        Me.PanelRight = New Infragistics.Win.Misc.UltraPanel()
        Me.ultraTabControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.ultraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.cmbGlyphStyle = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.SplitterTop = New Infragistics.Win.Misc.UltraSplitter()
        Me.PanelTop = New Infragistics.Win.Misc.UltraPanel()
        Me.sampleInfo = New Infragistics.Extension.SampleInfoControl()
        Me.ultraTabPageControl1.SuspendLayout()
        Me.ultraTabPageControl2.SuspendLayout()
        CType(Me.ultraFormManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainPanel.ClientArea.SuspendLayout()
        Me.MainPanel.SuspendLayout()
        Me.PanelCenter.ClientArea.SuspendLayout()
        Me.PanelCenter.SuspendLayout()
        CType(Me.chk1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraOptionSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelRight.ClientArea.SuspendLayout()
        Me.PanelRight.SuspendLayout()
        CType(Me.ultraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraTabControl1.SuspendLayout()
        CType(Me.cmbGlyphStyle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelTop.ClientArea.SuspendLayout()
        Me.PanelTop.SuspendLayout()
        Me.SuspendLayout()
        '
        'ultraTabPageControl1
        '
        Me.ultraTabPageControl1.Controls.Add(Me.propGridCheckBox)
        resources.ApplyResources(Me.ultraTabPageControl1, "ultraTabPageControl1")
        Me.ultraTabPageControl1.Name = "ultraTabPageControl1"
        '
        'propGridCheckBox
        '
        resources.ApplyResources(Me.propGridCheckBox, "propGridCheckBox")
        Me.propGridCheckBox.HelpBackColor = System.Drawing.Color.White
        Me.propGridCheckBox.Name = "propGridCheckBox"
        Me.propGridCheckBox.ToolbarVisible = False
        '
        'ultraTabPageControl2
        '
        Me.ultraTabPageControl2.Controls.Add(Me.propGridOptionSet)
        resources.ApplyResources(Me.ultraTabPageControl2, "ultraTabPageControl2")
        Me.ultraTabPageControl2.Name = "ultraTabPageControl2"
        '
        'propGridOptionSet
        '
        resources.ApplyResources(Me.propGridOptionSet, "propGridOptionSet")
        Me.propGridOptionSet.HelpBackColor = System.Drawing.Color.White
        Me.propGridOptionSet.Name = "propGridOptionSet"
        Me.propGridOptionSet.ToolbarVisible = False
        '
        'ultraFormManager1
        '
        Me.ultraFormManager1.Form = Me
        Me.ultraFormManager1.FormStyleSettings.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.StandardWithRibbon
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
        Me.PanelCenter.ClientArea.Controls.Add(Me.chk1)
        Me.PanelCenter.ClientArea.Controls.Add(Me.chk3)
        Me.PanelCenter.ClientArea.Controls.Add(Me.ultraOptionSet1)
        Me.PanelCenter.ClientArea.Controls.Add(Me.chk2)
        resources.ApplyResources(Me.PanelCenter, "PanelCenter")
        Me.PanelCenter.Name = "PanelCenter"
        '
        'chk1
        '
        resources.ApplyResources(Me.chk1, "chk1")
        Me.chk1.BackColor = System.Drawing.Color.Transparent
        Me.chk1.BackColorInternal = System.Drawing.Color.Transparent
        Me.chk1.Checked = True
        Me.chk1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk1.Name = "chk1"
        Me.chk1.ThreeState = True
        '
        'chk3
        '
        resources.ApplyResources(Me.chk3, "chk3")
        Me.chk3.BackColor = System.Drawing.Color.Transparent
        Me.chk3.BackColorInternal = System.Drawing.Color.Transparent
        Me.chk3.Name = "chk3"
        Me.chk3.ThreeState = True
        '
        'ultraOptionSet1
        '
        Me.ultraOptionSet1.BackColor = System.Drawing.Color.Transparent
        Me.ultraOptionSet1.BackColorInternal = System.Drawing.Color.Transparent
        Me.ultraOptionSet1.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.ultraOptionSet1.CheckedIndex = 0
        valueListItem1.CheckState = System.Windows.Forms.CheckState.Checked
        valueListItem1.DataValue = "Option1"
        resources.ApplyResources(valueListItem1, "valueListItem1")
        valueListItem1.ForceApplyResources = ""
        valueListItem2.DataValue = "Option2"
        resources.ApplyResources(valueListItem2, "valueListItem2")
        valueListItem2.ForceApplyResources = ""
        Me.ultraOptionSet1.Items.AddRange(New Infragistics.Win.ValueListItem() {valueListItem1, valueListItem2})
        Me.ultraOptionSet1.ItemSpacingVertical = 45
        resources.ApplyResources(Me.ultraOptionSet1, "ultraOptionSet1")
        Me.ultraOptionSet1.Name = "ultraOptionSet1"
        '
        'chk2
        '
        resources.ApplyResources(Me.chk2, "chk2")
        Me.chk2.BackColor = System.Drawing.Color.Transparent
        Me.chk2.BackColorInternal = System.Drawing.Color.Transparent
        Me.chk2.Checked = True
        Me.chk2.CheckState = System.Windows.Forms.CheckState.Indeterminate
        Me.chk2.Name = "chk2"
        Me.chk2.ThreeState = True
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
        Me.PanelRight.ClientArea.Controls.Add(Me.cmbGlyphStyle)
        resources.ApplyResources(Me.PanelRight, "PanelRight")
        Me.PanelRight.Name = "PanelRight"
        '
        'ultraTabControl1
        '
        resources.ApplyResources(Me.ultraTabControl1, "ultraTabControl1")
        appearance1.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Me.ultraTabControl1.Appearance = appearance1
        Me.ultraTabControl1.Controls.Add(Me.ultraTabSharedControlsPage1)
        Me.ultraTabControl1.Controls.Add(Me.ultraTabPageControl1)
        Me.ultraTabControl1.Controls.Add(Me.ultraTabPageControl2)
        Me.ultraTabControl1.Name = "ultraTabControl1"
        Me.ultraTabControl1.SharedControlsPage = Me.ultraTabSharedControlsPage1
        Me.ultraTabControl1.SpaceBeforeTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.ultraTabControl1.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.StateButtons
        Me.ultraTabControl1.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.LeftTop
        ultraTab1.Key = "tabCheckBox"
        ultraTab1.TabPage = Me.ultraTabPageControl1
        resources.ApplyResources(ultraTab1, "ultraTab1")
        ultraTab1.ForceApplyResources = ""
        ultraTab2.Key = "tabOptionSet"
        ultraTab2.TabPage = Me.ultraTabPageControl2
        resources.ApplyResources(ultraTab2, "ultraTab2")
        ultraTab2.ForceApplyResources = ""
        Me.ultraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {ultraTab1, ultraTab2})
        Me.ultraTabControl1.TextOrientation = Infragistics.Win.UltraWinTabs.TextOrientation.Horizontal
        '
        'ultraTabSharedControlsPage1
        '
        resources.ApplyResources(Me.ultraTabSharedControlsPage1, "ultraTabSharedControlsPage1")
        Me.ultraTabSharedControlsPage1.Name = "ultraTabSharedControlsPage1"
        '
        'cmbGlyphStyle
        '
        resources.ApplyResources(Me.cmbGlyphStyle, "cmbGlyphStyle")
        Me.cmbGlyphStyle.Name = "cmbGlyphStyle"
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
        'CheckBoxOptionSetGlyphs
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.Controls.Add(Me.MainPanel)
        Me.Controls.Add(Me._CardView_UltraFormManager_Dock_Area_Left)
        Me.Controls.Add(Me._CardView_UltraFormManager_Dock_Area_Right)
        Me.Controls.Add(Me._CardView_UltraFormManager_Dock_Area_Top)
        Me.Controls.Add(Me._CardView_UltraFormManager_Dock_Area_Bottom)
        Me.Name = "CheckBoxOptionSetGlyphs"
        Me.ultraTabPageControl1.ResumeLayout(False)
        Me.ultraTabPageControl2.ResumeLayout(False)
        CType(Me.ultraFormManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainPanel.ClientArea.ResumeLayout(False)
        Me.MainPanel.ResumeLayout(False)
        Me.PanelCenter.ClientArea.ResumeLayout(False)
        Me.PanelCenter.ClientArea.PerformLayout()
        Me.PanelCenter.ResumeLayout(False)
        CType(Me.chk1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraOptionSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelRight.ClientArea.ResumeLayout(False)
        Me.PanelRight.ClientArea.PerformLayout()
        Me.PanelRight.ResumeLayout(False)
        CType(Me.ultraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraTabControl1.ResumeLayout(False)
        CType(Me.cmbGlyphStyle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelTop.ClientArea.ResumeLayout(False)
        Me.PanelTop.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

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
    Private ultraOptionSet1 As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Private chk2 As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Private ultraTabControl1 As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Private ultraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Private ultraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Private propGridCheckBox As System.Windows.Forms.PropertyGrid
    Private ultraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Private propGridOptionSet As System.Windows.Forms.PropertyGrid
    Private cmbGlyphStyle As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private chk1 As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Private chk3 As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Private sampleInfo As Infragistics.Extension.SampleInfoControl

End Class
End Namespace
