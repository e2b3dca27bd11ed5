<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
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
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.SplitterTop = New Infragistics.Win.Misc.UltraSplitter()
        Me.PanelTop = New Infragistics.Win.Misc.UltraPanel()
        Me.sampleInfo = New Infragistics.Extension.SampleInfoControl()
        Me.lblContentMargin = New Infragistics.Win.Misc.UltraLabel()
        Me.lblCaptionMargin = New Infragistics.Win.Misc.UltraLabel()
        Me.lblPositioning = New Infragistics.Win.Misc.UltraLabel()
        Me.lblAutoHideDelay = New Infragistics.Win.Misc.UltraLabel()
        Me.SplitterRight = New Infragistics.Win.Misc.UltraSplitter()
        Me.PanelRight = New Infragistics.Win.Misc.UltraPanel()
        Me.tableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblPeekLocation = New Infragistics.Win.Misc.UltraLabel()
        Me.cbePositioning = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.cbePeekLocation = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.nmeAutoHideDelay = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.nmeCaptionMargin = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.nmeContentMargin = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.ultraLiveTileView1 = New Infragistics.Win.UltraWinLiveTileView.UltraLiveTileView()
        Me.PanelCenter = New Infragistics.Win.Misc.UltraPanel()
        Me.MainPanel = New Infragistics.Win.Misc.UltraPanel()
        Me._CardView_UltraFormManager_Dock_Area_Top = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me.ultraFormManager1 = New Infragistics.Win.UltraWinForm.UltraFormManager(Me.components)
        Me._CardView_UltraFormManager_Dock_Area_Bottom = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._CardView_UltraFormManager_Dock_Area_Left = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._CardView_UltraFormManager_Dock_Area_Right = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me.UltraPeekPopup1 = New Infragistics.Win.Misc.UltraPeekPopup(Me.components)
        Me.PanelTop.ClientArea.SuspendLayout()
        Me.PanelTop.SuspendLayout()
        Me.PanelRight.ClientArea.SuspendLayout()
        Me.PanelRight.SuspendLayout()
        Me.tableLayoutPanel1.SuspendLayout()
        CType(Me.cbePositioning, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbePeekLocation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmeAutoHideDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmeCaptionMargin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmeContentMargin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraLiveTileView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelCenter.ClientArea.SuspendLayout()
        Me.PanelCenter.SuspendLayout()
        Me.MainPanel.ClientArea.SuspendLayout()
        Me.MainPanel.SuspendLayout()
        CType(Me.ultraFormManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraPeekPopup1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        Me.sampleInfo.CodeViewerFilePathCS = Nothing
        Me.sampleInfo.CodeViewerFilePathVB = Nothing
        Me.sampleInfo.Name = "sampleInfo"
        Me.sampleInfo.SampleCodeCSharp = ""
        Me.sampleInfo.SampleCodeVBasic = ""
        Me.sampleInfo.SampleDescription = Nothing
        Me.sampleInfo.SampleTitle = "<span style='font-size:12pt;'>Code Viewer</span>"
        '
        'lblContentMargin
        '
        resources.ApplyResources(Me.lblContentMargin, "lblContentMargin")
        resources.ApplyResources(Appearance11, "Appearance11")
        Me.lblContentMargin.Appearance = Appearance11
        Me.lblContentMargin.Name = "lblContentMargin"
        '
        'lblCaptionMargin
        '
        resources.ApplyResources(Me.lblCaptionMargin, "lblCaptionMargin")
        resources.ApplyResources(Appearance12, "Appearance12")
        Me.lblCaptionMargin.Appearance = Appearance12
        Me.lblCaptionMargin.Name = "lblCaptionMargin"
        '
        'lblPositioning
        '
        resources.ApplyResources(Me.lblPositioning, "lblPositioning")
        resources.ApplyResources(Appearance13, "Appearance13")
        Me.lblPositioning.Appearance = Appearance13
        Me.lblPositioning.Name = "lblPositioning"
        '
        'lblAutoHideDelay
        '
        resources.ApplyResources(Me.lblAutoHideDelay, "lblAutoHideDelay")
        resources.ApplyResources(Appearance14, "Appearance14")
        Me.lblAutoHideDelay.Appearance = Appearance14
        Me.lblAutoHideDelay.Name = "lblAutoHideDelay"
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
        Me.PanelRight.ClientArea.Controls.Add(Me.tableLayoutPanel1)
        resources.ApplyResources(Me.PanelRight, "PanelRight")
        Me.PanelRight.Name = "PanelRight"
        '
        'tableLayoutPanel1
        '
        Me.tableLayoutPanel1.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.tableLayoutPanel1, "tableLayoutPanel1")
        Me.tableLayoutPanel1.Controls.Add(Me.lblContentMargin, 1, 9)
        Me.tableLayoutPanel1.Controls.Add(Me.lblCaptionMargin, 1, 7)
        Me.tableLayoutPanel1.Controls.Add(Me.lblPositioning, 1, 1)
        Me.tableLayoutPanel1.Controls.Add(Me.lblAutoHideDelay, 1, 5)
        Me.tableLayoutPanel1.Controls.Add(Me.lblPeekLocation, 1, 3)
        Me.tableLayoutPanel1.Controls.Add(Me.cbePositioning, 3, 1)
        Me.tableLayoutPanel1.Controls.Add(Me.cbePeekLocation, 3, 3)
        Me.tableLayoutPanel1.Controls.Add(Me.nmeAutoHideDelay, 3, 5)
        Me.tableLayoutPanel1.Controls.Add(Me.nmeCaptionMargin, 3, 7)
        Me.tableLayoutPanel1.Controls.Add(Me.nmeContentMargin, 3, 9)
        Me.tableLayoutPanel1.Name = "tableLayoutPanel1"
        '
        'lblPeekLocation
        '
        resources.ApplyResources(Me.lblPeekLocation, "lblPeekLocation")
        resources.ApplyResources(Appearance15, "Appearance15")
        Me.lblPeekLocation.Appearance = Appearance15
        Me.lblPeekLocation.Name = "lblPeekLocation"
        '
        'cbePositioning
        '
        resources.ApplyResources(Appearance6, "Appearance6")
        Me.cbePositioning.Appearance = Appearance6
        resources.ApplyResources(Me.cbePositioning, "cbePositioning")
        Me.cbePositioning.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        resources.ApplyResources(Appearance7, "Appearance7")
        Me.cbePositioning.ItemAppearance = Appearance7
        Me.cbePositioning.Name = "cbePositioning"
        '
        'cbePeekLocation
        '
        resources.ApplyResources(Appearance8, "Appearance8")
        Me.cbePeekLocation.Appearance = Appearance8
        resources.ApplyResources(Me.cbePeekLocation, "cbePeekLocation")
        Me.cbePeekLocation.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        resources.ApplyResources(Appearance9, "Appearance9")
        Me.cbePeekLocation.ItemAppearance = Appearance9
        Me.cbePeekLocation.Name = "cbePeekLocation"
        '
        'nmeAutoHideDelay
        '
        resources.ApplyResources(Me.nmeAutoHideDelay, "nmeAutoHideDelay")
        Me.nmeAutoHideDelay.MaxValue = 10000
        Me.nmeAutoHideDelay.MinValue = 0
        Me.nmeAutoHideDelay.Name = "nmeAutoHideDelay"
        Me.nmeAutoHideDelay.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.nmeAutoHideDelay.SpinIncrement = 1000
        Me.nmeAutoHideDelay.SpinWrapBehavior = Infragistics.Win.UltraWinEditors.SpinWrapBehavior.WrapAllowOnValueOnly
        '
        'nmeCaptionMargin
        '
        resources.ApplyResources(Me.nmeCaptionMargin, "nmeCaptionMargin")
        Me.nmeCaptionMargin.MaxValue = 25
        Me.nmeCaptionMargin.MinValue = 1
        Me.nmeCaptionMargin.Name = "nmeCaptionMargin"
        Me.nmeCaptionMargin.Nullable = True
        Me.nmeCaptionMargin.NullText = "Default"
        Me.nmeCaptionMargin.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.nmeCaptionMargin.SpinIncrement = 1
        Me.nmeCaptionMargin.SpinWrapBehavior = Infragistics.Win.UltraWinEditors.SpinWrapBehavior.WrapAllowOnValueOnly
        Me.nmeCaptionMargin.Value = Nothing
        '
        'nmeContentMargin
        '
        resources.ApplyResources(Me.nmeContentMargin, "nmeContentMargin")
        Me.nmeContentMargin.MaxValue = 25
        Me.nmeContentMargin.MinValue = 1
        Me.nmeContentMargin.Name = "nmeContentMargin"
        Me.nmeContentMargin.Nullable = True
        Me.nmeContentMargin.NullText = "Default"
        Me.nmeContentMargin.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.nmeContentMargin.SpinIncrement = 1
        Me.nmeContentMargin.SpinWrapBehavior = Infragistics.Win.UltraWinEditors.SpinWrapBehavior.WrapAllowOnValueOnly
        Me.nmeContentMargin.Value = Nothing
        '
        'ultraLiveTileView1
        '
        Me.ultraLiveTileView1.AnimationEnabled = False
        resources.ApplyResources(Me.ultraLiveTileView1, "ultraLiveTileView1")
        Me.ultraLiveTileView1.Name = "ultraLiveTileView1"
        Me.ultraLiveTileView1.TileSelection = Infragistics.Win.UltraWinLiveTileView.TileSelection.Disabled
        '
        'PanelCenter
        '
        Me.PanelCenter.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        '
        'PanelCenter.ClientArea
        '
        Me.PanelCenter.ClientArea.Controls.Add(Me.ultraLiveTileView1)
        resources.ApplyResources(Me.PanelCenter, "PanelCenter")
        Me.PanelCenter.Name = "PanelCenter"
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
        Me.ultraFormManager1.FormStyleSettings.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.TitleBar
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
        'UltraPeekPopup1
        '
        Me.UltraPeekPopup1.Caption = Nothing
        Appearance10.BackColor = System.Drawing.Color.DimGray
        Appearance10.FontData.SizeInPoints = CType(resources.GetObject("resource.SizeInPoints"), Single)
        Appearance10.ForeColor = System.Drawing.Color.White
        Me.UltraPeekPopup1.CaptionAppearance = Appearance10
        Me.UltraPeekPopup1.UseAppStyling = False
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
        Me.PanelTop.ClientArea.ResumeLayout(False)
        Me.PanelTop.ClientArea.PerformLayout()
        Me.PanelTop.ResumeLayout(False)
        Me.PanelRight.ClientArea.ResumeLayout(False)
        Me.PanelRight.ResumeLayout(False)
        Me.tableLayoutPanel1.ResumeLayout(False)
        Me.tableLayoutPanel1.PerformLayout()
        CType(Me.cbePositioning, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbePeekLocation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmeAutoHideDelay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmeCaptionMargin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmeContentMargin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraLiveTileView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelCenter.ClientArea.ResumeLayout(False)
        Me.PanelCenter.ResumeLayout(False)
        Me.MainPanel.ClientArea.ResumeLayout(False)
        Me.MainPanel.ResumeLayout(False)
        CType(Me.ultraFormManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraPeekPopup1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

	Private WithEvents SplitterTop As Win.Misc.UltraSplitter
	Private WithEvents PanelTop As Win.Misc.UltraPanel
	Private WithEvents sampleInfo As Extension.SampleInfoControl
	Private WithEvents lblContentMargin As Win.Misc.UltraLabel
	Private WithEvents lblCaptionMargin As Win.Misc.UltraLabel
	Private WithEvents lblPositioning As Win.Misc.UltraLabel
	Private WithEvents lblAutoHideDelay As Win.Misc.UltraLabel
	Private WithEvents SplitterRight As Win.Misc.UltraSplitter
	Private WithEvents PanelRight As Win.Misc.UltraPanel
	Private WithEvents tableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
	Private WithEvents lblPeekLocation As Win.Misc.UltraLabel
	Private WithEvents cbePositioning As Win.UltraWinEditors.UltraComboEditor
	Private WithEvents cbePeekLocation As Win.UltraWinEditors.UltraComboEditor
	Private WithEvents nmeAutoHideDelay As Win.UltraWinEditors.UltraNumericEditor
	Private WithEvents nmeCaptionMargin As Win.UltraWinEditors.UltraNumericEditor
	Private WithEvents nmeContentMargin As Win.UltraWinEditors.UltraNumericEditor
	Private WithEvents ultraLiveTileView1 As Win.UltraWinLiveTileView.UltraLiveTileView
	Private WithEvents PanelCenter As Win.Misc.UltraPanel
	Private WithEvents MainPanel As Win.Misc.UltraPanel
	Private WithEvents _CardView_UltraFormManager_Dock_Area_Top As Win.UltraWinForm.UltraFormDockArea
	Private WithEvents ultraFormManager1 As Win.UltraWinForm.UltraFormManager
	Private WithEvents _CardView_UltraFormManager_Dock_Area_Left As Win.UltraWinForm.UltraFormDockArea
	Private WithEvents _CardView_UltraFormManager_Dock_Area_Right As Win.UltraWinForm.UltraFormDockArea
	Private WithEvents _CardView_UltraFormManager_Dock_Area_Bottom As Win.UltraWinForm.UltraFormDockArea
	Friend WithEvents UltraPeekPopup1 As Win.Misc.UltraPeekPopup
End Class
