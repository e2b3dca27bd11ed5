Imports System.ComponentModel
Imports System.Windows.Forms

Namespace Infragistics.Samples
	Partial Class SampleForm
		''' <summary>
		''' Required designer variable.
		''' </summary>
		Private components As System.ComponentModel.IContainer = Nothing

		''' <summary>
		''' Clean up any resources being used.
		''' </summary>
		''' <param name="disposing">true if managed resources should be disposed; otherwise, false.</param>
		Protected Overrides Sub Dispose(ByVal disposing As Boolean)
			If disposing AndAlso (components IsNot Nothing) Then
				components.Dispose()
			End If
			MyBase.Dispose(disposing)
		End Sub

		#Region "Windows Form Designer generated code"

		''' <summary>
		''' Required method for Designer support - do not modify
		''' the contents of this method with the code editor.
		''' </summary>
		Private Sub InitializeComponent()
			Me.components = New System.ComponentModel.Container()
            Dim ultraExplorerBarGroup1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
            Dim ultraExplorerBarItem1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
            Dim ultraExplorerBarItem2 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
            Dim appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
            Dim appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
            Dim ultraExplorerBarGroup2 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
            Dim appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
            Dim appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
            Dim ultraExplorerBarGroup3 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
            Dim appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
            Dim appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
            Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SampleForm))
            Me.ultraFormManager1 = New Infragistics.Win.UltraWinForm.UltraFormManager(Me.components)
            Me._CardView_UltraFormManager_Dock_Area_Left = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
            Me._CardView_UltraFormManager_Dock_Area_Right = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
            Me._CardView_UltraFormManager_Dock_Area_Top = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
            Me._CardView_UltraFormManager_Dock_Area_Bottom = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
            Me.MainPanel = New Infragistics.Win.Misc.UltraPanel()
            Me.PanelCenter = New Infragistics.Win.Misc.UltraPanel()
            Me.ultraExplorerBar1 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar()
            Me.SplitterRight = New Infragistics.Win.Misc.UltraSplitter()
            Me.PanelRight = New Infragistics.Win.Misc.UltraPanel()
            Me.btnEnableTouch = New Infragistics.Win.Misc.UltraButton()
            Me.lblStyleOptions = New Infragistics.Win.Misc.UltraLabel()
            Me.cmbStyleOptions = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
            Me.SplitterTop = New Infragistics.Win.Misc.UltraSplitter()
            Me.PanelTop = New Infragistics.Win.Misc.UltraPanel()
            Me.sampleInfo = New Infragistics.Extension.SampleInfoControl()
            Me.ultraTouchProvider1 = New Infragistics.Win.Touch.UltraTouchProvider(Me.components)
            CType(Me.ultraFormManager1, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.MainPanel.ClientArea.SuspendLayout()
            Me.MainPanel.SuspendLayout()
            Me.PanelCenter.ClientArea.SuspendLayout()
            Me.PanelCenter.SuspendLayout()
            CType(Me.ultraExplorerBar1, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.PanelRight.ClientArea.SuspendLayout()
            Me.PanelRight.SuspendLayout()
            CType(Me.cmbStyleOptions, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.PanelTop.ClientArea.SuspendLayout()
            Me.PanelTop.SuspendLayout()
            CType(Me.ultraTouchProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.SuspendLayout()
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
            Me.PanelCenter.ClientArea.Controls.Add(Me.ultraExplorerBar1)
            resources.ApplyResources(Me.PanelCenter, "PanelCenter")
            Me.PanelCenter.Name = "PanelCenter"
            '
            'ultraExplorerBar1
            '
            resources.ApplyResources(Me.ultraExplorerBar1, "ultraExplorerBar1")
            ultraExplorerBarGroup1.Expanded = False
            resources.ApplyResources(ultraExplorerBarItem1, "ultraExplorerBarItem1")
            ultraExplorerBarItem1.ForceApplyResources = ""
            resources.ApplyResources(ultraExplorerBarItem2, "ultraExplorerBarItem2")
            ultraExplorerBarItem2.ForceApplyResources = ""
            ultraExplorerBarGroup1.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {ultraExplorerBarItem1, ultraExplorerBarItem2})
            appearance1.Image = CType(resources.GetObject("Appearance1.Image"), Object)
            ultraExplorerBarGroup1.Settings.AppearancesSmall.HeaderAppearance = appearance1
            appearance2.Image = CType(resources.GetObject("Appearance2.Image"), Object)
            ultraExplorerBarGroup1.Settings.AppearancesSmall.NavigationPaneHeaderAppearance = appearance2
            resources.ApplyResources(ultraExplorerBarGroup1, "ultraExplorerBarGroup1")
            ultraExplorerBarGroup1.ForceApplyResources = ""
            appearance3.Image = CType(resources.GetObject("Appearance3.Image"), Object)
            ultraExplorerBarGroup2.Settings.AppearancesSmall.HeaderAppearance = appearance3
            appearance4.Image = CType(resources.GetObject("Appearance4.Image"), Object)
            ultraExplorerBarGroup2.Settings.AppearancesSmall.NavigationPaneHeaderAppearance = appearance4
            resources.ApplyResources(ultraExplorerBarGroup2, "ultraExplorerBarGroup2")
            ultraExplorerBarGroup2.ForceApplyResources = ""
            appearance5.Image = CType(resources.GetObject("Appearance5.Image"), Object)
            ultraExplorerBarGroup3.Settings.AppearancesSmall.HeaderAppearance = appearance5
            appearance6.Image = CType(resources.GetObject("Appearance6.Image"), Object)
            ultraExplorerBarGroup3.Settings.AppearancesSmall.NavigationPaneHeaderAppearance = appearance6
            resources.ApplyResources(ultraExplorerBarGroup3, "ultraExplorerBarGroup3")
            ultraExplorerBarGroup3.ForceApplyResources = ""
            Me.ultraExplorerBar1.Groups.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup() {ultraExplorerBarGroup1, ultraExplorerBarGroup2, ultraExplorerBarGroup3})
            Me.ultraExplorerBar1.Name = "ultraExplorerBar1"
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
            Me.PanelRight.ClientArea.Controls.Add(Me.btnEnableTouch)
            Me.PanelRight.ClientArea.Controls.Add(Me.lblStyleOptions)
            Me.PanelRight.ClientArea.Controls.Add(Me.cmbStyleOptions)
            resources.ApplyResources(Me.PanelRight, "PanelRight")
            Me.PanelRight.Name = "PanelRight"
            '
            'btnEnableTouch
            '
            resources.ApplyResources(Me.btnEnableTouch, "btnEnableTouch")
            Me.btnEnableTouch.Name = "btnEnableTouch"
            Me.btnEnableTouch.ShowFocusRect = False
            '
            'lblStyleOptions
            '
            resources.ApplyResources(Me.lblStyleOptions, "lblStyleOptions")
            Me.lblStyleOptions.Name = "lblStyleOptions"
            '
            'cmbStyleOptions
            '
            resources.ApplyResources(Me.cmbStyleOptions, "cmbStyleOptions")
            Me.cmbStyleOptions.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
            Me.cmbStyleOptions.Name = "cmbStyleOptions"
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
            'ultraTouchProvider1
            '
            Me.ultraTouchProvider1.ContainingControl = Me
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
            Me.Name = "SampleForm"
            CType(Me.ultraFormManager1, System.ComponentModel.ISupportInitialize).EndInit()
            Me.MainPanel.ClientArea.ResumeLayout(False)
            Me.MainPanel.ResumeLayout(False)
            Me.PanelCenter.ClientArea.ResumeLayout(False)
            Me.PanelCenter.ResumeLayout(False)
            CType(Me.ultraExplorerBar1, System.ComponentModel.ISupportInitialize).EndInit()
            Me.PanelRight.ClientArea.ResumeLayout(False)
            Me.PanelRight.ClientArea.PerformLayout()
            Me.PanelRight.ResumeLayout(False)
            CType(Me.cmbStyleOptions, System.ComponentModel.ISupportInitialize).EndInit()
            Me.PanelTop.ClientArea.ResumeLayout(False)
            Me.PanelTop.ResumeLayout(False)
            CType(Me.ultraTouchProvider1, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)

		End Sub

		#End Region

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
		Private ultraExplorerBar1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
		Private lblStyleOptions As Infragistics.Win.Misc.UltraLabel
		Private cmbStyleOptions As Infragistics.Win.UltraWinEditors.UltraComboEditor
		Private ultraTouchProvider1 As Infragistics.Win.Touch.UltraTouchProvider
		Private btnEnableTouch As Infragistics.Win.Misc.UltraButton
		Private sampleInfo As Infragistics.Extension.SampleInfoControl
	End Class
End Namespace
