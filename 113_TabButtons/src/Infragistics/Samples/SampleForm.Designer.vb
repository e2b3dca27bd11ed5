Namespace Infragistics.Samples
    Partial Class SampleForm
        Inherits System.Windows.Forms.Form

        ''' <summary>
        ''' Required designer variable.
        ''' </summary>
        Private components As System.ComponentModel.IContainer = Nothing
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
        Private chkAllowTabClosing As Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Private gbxTabLayoutStyles As Infragistics.Win.Misc.UltraGroupBox
        Private optionScrollBtnTypes As Infragistics.Win.UltraWinEditors.UltraOptionSet
        Private gbxSelectiveOptions As Infragistics.Win.Misc.UltraGroupBox
        Private gbxScrollTrack As Infragistics.Win.Misc.UltraGroupBox
        Private lblScrollTrack As Infragistics.Win.Misc.UltraLabel
        Private scrollTrackBar As Infragistics.Win.UltraWinEditors.UltraTrackBar
        Private chkThumb As Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Private chkNextPrevPage As Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Private chkNextPrevTab As Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Private chkFirstLastTab As Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Private cmbScrollButtons As Infragistics.Win.UltraWinEditors.UltraComboEditor
        Private lblScrollBtn As Infragistics.Win.Misc.UltraLabel
        Private cmbCloseBtnLocation As Infragistics.Win.UltraWinEditors.UltraComboEditor
        Private lblCloseBtnLocation As Infragistics.Win.Misc.UltraLabel
        Private cmbNewTabBtnLocation As Infragistics.Win.UltraWinEditors.UltraComboEditor
        Private lblNewTabBtnLocation As Infragistics.Win.Misc.UltraLabel
        Private PanelCenter As Infragistics.Win.Misc.UltraPanel
        Private ultraTabControl1 As Infragistics.Win.UltraWinTabControl.UltraTabControl
        Private ultraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Private tableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
        Private tbSharedPane As Infragistics.Win.UltraWinEditors.UltraTextEditor
        Private sampleInfo As Infragistics.Extension.SampleInfoControl

        ''' <summary>
        ''' Clean up any resources being used.
        ''' </summary>
        ''' <param name="disposing">true if managed resources should be disposed; otherwise, false.</param>
        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then
                If (Me.components IsNot Nothing) Then
                    Me.components.Dispose()
                End If
            End If
            MyBase.Dispose(disposing)
        End Sub

        ''' <summary>
        ''' Required method for Designer support - do not modify
        ''' the contents of this method with the code editor.
        ''' </summary>
        Private Sub InitializeComponent()
            Me.components = New System.ComponentModel.Container
            Dim _valueListItem3 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
            Dim _valueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
            Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SampleForm))
            Me.ultraFormManager1 = New Infragistics.Win.UltraWinForm.UltraFormManager(Me.components)
            Me._CardView_UltraFormManager_Dock_Area_Left = New Infragistics.Win.UltraWinForm.UltraFormDockArea
            Me._CardView_UltraFormManager_Dock_Area_Right = New Infragistics.Win.UltraWinForm.UltraFormDockArea
            Me._CardView_UltraFormManager_Dock_Area_Top = New Infragistics.Win.UltraWinForm.UltraFormDockArea
            Me._CardView_UltraFormManager_Dock_Area_Bottom = New Infragistics.Win.UltraWinForm.UltraFormDockArea
            Me.MainPanel = New Infragistics.Win.Misc.UltraPanel
            Me.PanelCenter = New Infragistics.Win.Misc.UltraPanel
            Me.ultraTabControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabControl
            Me.ultraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
            Me.tableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
            Me.tbSharedPane = New Infragistics.Win.UltraWinEditors.UltraTextEditor
            Me.SplitterRight = New Infragistics.Win.Misc.UltraSplitter
            Me.PanelRight = New Infragistics.Win.Misc.UltraPanel
            Me.chkAllowTabClosing = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
            Me.gbxTabLayoutStyles = New Infragistics.Win.Misc.UltraGroupBox
            Me.optionScrollBtnTypes = New Infragistics.Win.UltraWinEditors.UltraOptionSet
            Me.gbxSelectiveOptions = New Infragistics.Win.Misc.UltraGroupBox
            Me.gbxScrollTrack = New Infragistics.Win.Misc.UltraGroupBox
            Me.lblScrollTrack = New Infragistics.Win.Misc.UltraLabel
            Me.scrollTrackBar = New Infragistics.Win.UltraWinEditors.UltraTrackBar
            Me.chkThumb = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
            Me.chkNextPrevPage = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
            Me.chkNextPrevTab = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
            Me.chkFirstLastTab = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
            Me.cmbScrollButtons = New Infragistics.Win.UltraWinEditors.UltraComboEditor
            Me.lblScrollBtn = New Infragistics.Win.Misc.UltraLabel
            Me.cmbCloseBtnLocation = New Infragistics.Win.UltraWinEditors.UltraComboEditor
            Me.lblCloseBtnLocation = New Infragistics.Win.Misc.UltraLabel
            Me.cmbNewTabBtnLocation = New Infragistics.Win.UltraWinEditors.UltraComboEditor
            Me.lblNewTabBtnLocation = New Infragistics.Win.Misc.UltraLabel
            Me.SplitterTop = New Infragistics.Win.Misc.UltraSplitter
            Me.PanelTop = New Infragistics.Win.Misc.UltraPanel
            Me.sampleInfo = New Infragistics.Extension.SampleInfoControl
            CType(Me.ultraFormManager1, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.MainPanel.ClientArea.SuspendLayout()
            Me.MainPanel.SuspendLayout()
            Me.PanelCenter.ClientArea.SuspendLayout()
            Me.PanelCenter.SuspendLayout()
            CType(Me.ultraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.ultraTabControl1.SuspendLayout()
            Me.ultraTabSharedControlsPage1.SuspendLayout()
            Me.tableLayoutPanel1.SuspendLayout()
            CType(Me.tbSharedPane, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.PanelRight.ClientArea.SuspendLayout()
            Me.PanelRight.SuspendLayout()
            CType(Me.chkAllowTabClosing, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.gbxTabLayoutStyles, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.gbxTabLayoutStyles.SuspendLayout()
            CType(Me.optionScrollBtnTypes, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.gbxSelectiveOptions, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.gbxSelectiveOptions.SuspendLayout()
            CType(Me.gbxScrollTrack, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.gbxScrollTrack.SuspendLayout()
            CType(Me.scrollTrackBar, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.chkThumb, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.chkNextPrevPage, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.chkNextPrevTab, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.chkFirstLastTab, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.cmbScrollButtons, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.cmbCloseBtnLocation, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.cmbNewTabBtnLocation, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.PanelTop.ClientArea.SuspendLayout()
            Me.PanelTop.SuspendLayout()
            Me.SuspendLayout()
            '
            'ultraFormManager1
            '
            Me.ultraFormManager1.Form = Me
            Me.ultraFormManager1.FormStyleSettings.Caption = ""
            Me.ultraFormManager1.FormStyleSettings.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.Standard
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
            '
            'PanelCenter.ClientArea
            '
            Me.PanelCenter.ClientArea.Controls.Add(Me.ultraTabControl1)
            resources.ApplyResources(Me.PanelCenter, "PanelCenter")
            Me.PanelCenter.Name = "PanelCenter"
            '
            'ultraTabControl1
            '
            resources.ApplyResources(Me.ultraTabControl1, "ultraTabControl1")
            Me.ultraTabControl1.Controls.Add(Me.ultraTabSharedControlsPage1)
            Me.ultraTabControl1.Name = "ultraTabControl1"
            Me.ultraTabControl1.SharedControls.AddRange(New System.Windows.Forms.Control() {Me.tableLayoutPanel1})
            Me.ultraTabControl1.SharedControlsPage = Me.ultraTabSharedControlsPage1
            '
            'ultraTabSharedControlsPage1
            '
            Me.ultraTabSharedControlsPage1.Controls.Add(Me.tableLayoutPanel1)
            resources.ApplyResources(Me.ultraTabSharedControlsPage1, "ultraTabSharedControlsPage1")
            Me.ultraTabSharedControlsPage1.Name = "ultraTabSharedControlsPage1"
            '
            'tableLayoutPanel1
            '
            Me.tableLayoutPanel1.BackColor = System.Drawing.Color.Transparent
            resources.ApplyResources(Me.tableLayoutPanel1, "tableLayoutPanel1")
            Me.tableLayoutPanel1.Controls.Add(Me.tbSharedPane, 1, 1)
            Me.tableLayoutPanel1.Name = "tableLayoutPanel1"
            '
            'tbSharedPane
            '
            resources.ApplyResources(Me.tbSharedPane, "tbSharedPane")
            Me.tbSharedPane.Name = "tbSharedPane"
            '
            'SplitterRight
            '
            Me.SplitterRight.BackColor = System.Drawing.SystemColors.Control
            resources.ApplyResources(Me.SplitterRight, "SplitterRight")
            Me.SplitterRight.Name = "SplitterRight"
            Me.SplitterRight.RestoreExtent = 232
            '
            'PanelRight
            '
            Me.PanelRight.AutoScroll = True
            Me.PanelRight.AutoScrollMinSize = New System.Drawing.Size(0, 550)
            '
            'PanelRight.ClientArea
            '
            Me.PanelRight.ClientArea.Controls.Add(Me.chkAllowTabClosing)
            Me.PanelRight.ClientArea.Controls.Add(Me.gbxTabLayoutStyles)
            Me.PanelRight.ClientArea.Controls.Add(Me.cmbScrollButtons)
            Me.PanelRight.ClientArea.Controls.Add(Me.lblScrollBtn)
            Me.PanelRight.ClientArea.Controls.Add(Me.cmbCloseBtnLocation)
            Me.PanelRight.ClientArea.Controls.Add(Me.lblCloseBtnLocation)
            Me.PanelRight.ClientArea.Controls.Add(Me.cmbNewTabBtnLocation)
            Me.PanelRight.ClientArea.Controls.Add(Me.lblNewTabBtnLocation)
            resources.ApplyResources(Me.PanelRight, "PanelRight")
            Me.PanelRight.Name = "PanelRight"
            '
            'chkAllowTabClosing
            '
            resources.ApplyResources(Me.chkAllowTabClosing, "chkAllowTabClosing")
            Me.chkAllowTabClosing.Name = "chkAllowTabClosing"
            '
            'gbxTabLayoutStyles
            '
            Me.gbxTabLayoutStyles.Controls.Add(Me.optionScrollBtnTypes)
            Me.gbxTabLayoutStyles.Controls.Add(Me.gbxSelectiveOptions)
            resources.ApplyResources(Me.gbxTabLayoutStyles, "gbxTabLayoutStyles")
            Me.gbxTabLayoutStyles.Name = "gbxTabLayoutStyles"
            '
            'optionScrollBtnTypes
            '
            Me.optionScrollBtnTypes.BackColor = System.Drawing.Color.Transparent
            Me.optionScrollBtnTypes.BackColorInternal = System.Drawing.Color.Transparent
            Me.optionScrollBtnTypes.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
            Me.optionScrollBtnTypes.CheckedIndex = 1
            _valueListItem3.DataValue = "Selective Options"
            resources.ApplyResources(_valueListItem3, "valueListItem3")
            _valueListItem3.ForceApplyResources = ""
            _valueListItem2.CheckState = System.Windows.Forms.CheckState.Checked
            _valueListItem2.DataValue = "Default"
            resources.ApplyResources(_valueListItem2, "valueListItem2")
            _valueListItem2.ForceApplyResources = ""
            Me.optionScrollBtnTypes.Items.AddRange(New Infragistics.Win.ValueListItem() {_valueListItem3, _valueListItem2})
            Me.optionScrollBtnTypes.ItemSpacingHorizontal = 4
            resources.ApplyResources(Me.optionScrollBtnTypes, "optionScrollBtnTypes")
            Me.optionScrollBtnTypes.Name = "optionScrollBtnTypes"
            '
            'gbxSelectiveOptions
            '
            Me.gbxSelectiveOptions.Controls.Add(Me.gbxScrollTrack)
            Me.gbxSelectiveOptions.Controls.Add(Me.chkThumb)
            Me.gbxSelectiveOptions.Controls.Add(Me.chkNextPrevPage)
            Me.gbxSelectiveOptions.Controls.Add(Me.chkNextPrevTab)
            Me.gbxSelectiveOptions.Controls.Add(Me.chkFirstLastTab)
            resources.ApplyResources(Me.gbxSelectiveOptions, "gbxSelectiveOptions")
            Me.gbxSelectiveOptions.Name = "gbxSelectiveOptions"
            '
            'gbxScrollTrack
            '
            Me.gbxScrollTrack.Controls.Add(Me.lblScrollTrack)
            Me.gbxScrollTrack.Controls.Add(Me.scrollTrackBar)
            resources.ApplyResources(Me.gbxScrollTrack, "gbxScrollTrack")
            Me.gbxScrollTrack.Name = "gbxScrollTrack"
            '
            'lblScrollTrack
            '
            resources.ApplyResources(Me.lblScrollTrack, "lblScrollTrack")
            Me.lblScrollTrack.Name = "lblScrollTrack"
            '
            'scrollTrackBar
            '
            resources.ApplyResources(Me.scrollTrackBar, "scrollTrackBar")
            Me.scrollTrackBar.MaxValue = 200
            Me.scrollTrackBar.Name = "scrollTrackBar"
            Me.scrollTrackBar.TrackClickAction = Infragistics.Win.UltraWinEditors.TrackClickAction.MoveToMousePosition
            Me.scrollTrackBar.Value = 25
            Me.scrollTrackBar.ValueObject = 25
            '
            'chkThumb
            '
            resources.ApplyResources(Me.chkThumb, "chkThumb")
            Me.chkThumb.Name = "chkThumb"
            '
            'chkNextPrevPage
            '
            resources.ApplyResources(Me.chkNextPrevPage, "chkNextPrevPage")
            Me.chkNextPrevPage.Name = "chkNextPrevPage"
            '
            'chkNextPrevTab
            '
            resources.ApplyResources(Me.chkNextPrevTab, "chkNextPrevTab")
            Me.chkNextPrevTab.Name = "chkNextPrevTab"
            '
            'chkFirstLastTab
            '
            resources.ApplyResources(Me.chkFirstLastTab, "chkFirstLastTab")
            Me.chkFirstLastTab.Name = "chkFirstLastTab"
            '
            'cmbScrollButtons
            '
            Me.cmbScrollButtons.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
            resources.ApplyResources(Me.cmbScrollButtons, "cmbScrollButtons")
            Me.cmbScrollButtons.Name = "cmbScrollButtons"
            '
            'lblScrollBtn
            '
            resources.ApplyResources(Me.lblScrollBtn, "lblScrollBtn")
            Me.lblScrollBtn.Name = "lblScrollBtn"
            '
            'cmbCloseBtnLocation
            '
            Me.cmbCloseBtnLocation.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
            resources.ApplyResources(Me.cmbCloseBtnLocation, "cmbCloseBtnLocation")
            Me.cmbCloseBtnLocation.Name = "cmbCloseBtnLocation"
            '
            'lblCloseBtnLocation
            '
            resources.ApplyResources(Me.lblCloseBtnLocation, "lblCloseBtnLocation")
            Me.lblCloseBtnLocation.Name = "lblCloseBtnLocation"
            '
            'cmbNewTabBtnLocation
            '
            Me.cmbNewTabBtnLocation.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
            resources.ApplyResources(Me.cmbNewTabBtnLocation, "cmbNewTabBtnLocation")
            Me.cmbNewTabBtnLocation.Name = "cmbNewTabBtnLocation"
            '
            'lblNewTabBtnLocation
            '
            resources.ApplyResources(Me.lblNewTabBtnLocation, "lblNewTabBtnLocation")
            Me.lblNewTabBtnLocation.Name = "lblNewTabBtnLocation"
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
            '
            'PanelTop.ClientArea
            '
            Me.PanelTop.ClientArea.Controls.Add(Me.sampleInfo)
            resources.ApplyResources(Me.PanelTop, "PanelTop")
            Me.PanelTop.Name = "PanelTop"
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
            'SampleForm
            '
            resources.ApplyResources(Me, "$this")
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
            Me.Controls.Add(Me.MainPanel)
            Me.Controls.Add(Me._CardView_UltraFormManager_Dock_Area_Left)
            Me.Controls.Add(Me._CardView_UltraFormManager_Dock_Area_Right)
            Me.Controls.Add(Me._CardView_UltraFormManager_Dock_Area_Top)
            Me.Controls.Add(Me._CardView_UltraFormManager_Dock_Area_Bottom)
            Me.Name = "TabButtons"
            CType(Me.ultraFormManager1, System.ComponentModel.ISupportInitialize).EndInit()
            Me.MainPanel.ClientArea.ResumeLayout(False)
            Me.MainPanel.ResumeLayout(False)
            Me.PanelCenter.ClientArea.ResumeLayout(False)
            Me.PanelCenter.ResumeLayout(False)
            CType(Me.ultraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ultraTabControl1.ResumeLayout(False)
            Me.ultraTabSharedControlsPage1.ResumeLayout(False)
            Me.tableLayoutPanel1.ResumeLayout(False)
            Me.tableLayoutPanel1.PerformLayout()
            CType(Me.tbSharedPane, System.ComponentModel.ISupportInitialize).EndInit()
            Me.PanelRight.ClientArea.ResumeLayout(False)
            Me.PanelRight.ClientArea.PerformLayout()
            Me.PanelRight.ResumeLayout(False)
            CType(Me.chkAllowTabClosing, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.gbxTabLayoutStyles, System.ComponentModel.ISupportInitialize).EndInit()
            Me.gbxTabLayoutStyles.ResumeLayout(False)
            CType(Me.optionScrollBtnTypes, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.gbxSelectiveOptions, System.ComponentModel.ISupportInitialize).EndInit()
            Me.gbxSelectiveOptions.ResumeLayout(False)
            CType(Me.gbxScrollTrack, System.ComponentModel.ISupportInitialize).EndInit()
            Me.gbxScrollTrack.ResumeLayout(False)
            Me.gbxScrollTrack.PerformLayout()
            CType(Me.scrollTrackBar, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.chkThumb, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.chkNextPrevPage, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.chkNextPrevTab, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.chkFirstLastTab, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.cmbScrollButtons, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.cmbCloseBtnLocation, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.cmbNewTabBtnLocation, System.ComponentModel.ISupportInitialize).EndInit()
            Me.PanelTop.ClientArea.ResumeLayout(False)
            Me.PanelTop.ResumeLayout(False)
            Me.ResumeLayout(False)

        End Sub

    End Class
	
End Namespace
