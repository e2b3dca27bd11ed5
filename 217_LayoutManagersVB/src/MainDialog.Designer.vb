Partial Class MainDialog
    Inherits System.Windows.Forms.Form

    ' Overrides dispose so clean-up code can be run.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

#Region "Private Member Variables"

    Private components As System.ComponentModel.IContainer

#End Region

#Region "Component Designer Generated Code"

	' Required by the Windows Form Designer
	Friend WithEvents ultraTabbedMdiManager1 As Infragistics.Win.UltraWinTabbedMdi.UltraTabbedMdiManager
	Friend WithEvents lblOverview As Infragistics.Win.Misc.UltraLabel
	Friend WithEvents splitter1 As System.Windows.Forms.Splitter
	Friend WithEvents explLayoutManagers As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar

	' NOTE: The following procedure is required by the Windows Form Designer
	' It can be modified using the Windows Form Designer.  
	' Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim UltraExplorerBarGroup1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
		Dim UltraExplorerBarItem1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
		Dim UltraExplorerBarItem2 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
		Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim UltraExplorerBarGroup2 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
		Dim UltraExplorerBarItem3 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
		Dim UltraExplorerBarItem4 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
		Dim UltraExplorerBarItem5 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
		Dim UltraExplorerBarItem6 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
		Dim UltraExplorerBarItem7 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
		Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainDialog))
		Me.ultraTabbedMdiManager1 = New Infragistics.Win.UltraWinTabbedMdi.UltraTabbedMdiManager(Me.components)
		Me.lblOverview = New Infragistics.Win.Misc.UltraLabel
		Me.splitter1 = New System.Windows.Forms.Splitter
		Me.explLayoutManagers = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
		CType(Me.ultraTabbedMdiManager1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.explLayoutManagers, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'ultraTabbedMdiManager1
		'
		Me.ultraTabbedMdiManager1.MdiParent = Me
		Me.ultraTabbedMdiManager1.TabGroupSettings.TabStyle = Infragistics.Win.UltraWinTabs.TabStyle.VisualStudio2005
		'
		'lblOverview
		'
		Me.lblOverview.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.SolidShade3D
		resources.ApplyResources(Me.lblOverview, "lblOverview")
		Me.lblOverview.Name = "lblOverview"
		'
		'splitter1
		'
		resources.ApplyResources(Me.splitter1, "splitter1")
		Me.splitter1.Name = "splitter1"
		Me.splitter1.TabStop = False
		'
		'explLayoutManagers
		'
		resources.ApplyResources(Me.explLayoutManagers, "explLayoutManagers")
		UltraExplorerBarItem1.Key = "FlowVertical"
		resources.ApplyResources(UltraExplorerBarItem1, "UltraExplorerBarItem1")
		UltraExplorerBarItem1.ForceApplyResources = ""
		UltraExplorerBarItem2.Key = "FlowHorizontal"
		resources.ApplyResources(UltraExplorerBarItem2, "UltraExplorerBarItem2")
		UltraExplorerBarItem2.ForceApplyResources = ""
		UltraExplorerBarGroup1.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem1, UltraExplorerBarItem2})
		UltraExplorerBarGroup1.Key = "UltraFlowLayoutManager"
		Appearance1.Image = resources.GetObject("Appearance1.Image")
		UltraExplorerBarGroup1.Settings.AppearancesSmall.HeaderAppearance = Appearance1
		resources.ApplyResources(UltraExplorerBarGroup1, "UltraExplorerBarGroup1")
		UltraExplorerBarGroup1.ForceApplyResources = ""
		UltraExplorerBarItem3.Key = "GridBagOriginSpan"
		resources.ApplyResources(UltraExplorerBarItem3, "UltraExplorerBarItem3")
		UltraExplorerBarItem3.ForceApplyResources = ""
		UltraExplorerBarItem4.Key = "GridBagAnchor"
		resources.ApplyResources(UltraExplorerBarItem4, "UltraExplorerBarItem4")
		UltraExplorerBarItem4.ForceApplyResources = ""
		UltraExplorerBarItem5.Key = "GridBagInsets"
		resources.ApplyResources(UltraExplorerBarItem5, "UltraExplorerBarItem5")
		UltraExplorerBarItem5.ForceApplyResources = ""
		UltraExplorerBarItem6.Key = "GridBagWeight"
		resources.ApplyResources(UltraExplorerBarItem6, "UltraExplorerBarItem6")
		UltraExplorerBarItem6.ForceApplyResources = ""
		UltraExplorerBarItem7.Key = "GridBagExample"
		resources.ApplyResources(UltraExplorerBarItem7, "UltraExplorerBarItem7")
		UltraExplorerBarItem7.ForceApplyResources = ""
		UltraExplorerBarGroup2.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem3, UltraExplorerBarItem4, UltraExplorerBarItem5, UltraExplorerBarItem6, UltraExplorerBarItem7})
		UltraExplorerBarGroup2.Key = "UltraGridBagLayoutManager"
		Appearance2.Image = resources.GetObject("Appearance2.Image")
		UltraExplorerBarGroup2.Settings.AppearancesSmall.HeaderAppearance = Appearance2
		resources.ApplyResources(UltraExplorerBarGroup2, "UltraExplorerBarGroup2")
		UltraExplorerBarGroup2.ForceApplyResources = ""
		Me.explLayoutManagers.Groups.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup() {UltraExplorerBarGroup1, UltraExplorerBarGroup2})
		Me.explLayoutManagers.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.explLayoutManagers.ItemSettings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.RadioButton
		Me.explLayoutManagers.Name = "explLayoutManagers"
		Me.explLayoutManagers.StateButtonCheckStyle = Infragistics.Win.UltraWinExplorerBar.StateButtonCheckStyle.AllowMultipleCheck
		Me.explLayoutManagers.Style = Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarStyle.VisualStudio2005Toolbox
		'
		'MainDialog
		'
		resources.ApplyResources(Me, "$this")
		Me.Controls.Add(Me.lblOverview)
		Me.Controls.Add(Me.splitter1)
		Me.Controls.Add(Me.explLayoutManagers)
		Me.IsMdiContainer = True
		Me.Name = "MainDialog"
		CType(Me.ultraTabbedMdiManager1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.explLayoutManagers, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub

#End Region

End Class
