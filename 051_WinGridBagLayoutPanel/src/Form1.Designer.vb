Partial Class Form1
	Inherits System.Windows.Forms.Form
    Private components As System.ComponentModel.IContainer = Nothing
    Private ultraExplorerBar1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
	Private ultraFormattedTextEditor1 As Infragistics.Win.FormattedLinkLabel.UltraFormattedTextEditor
	Private ultraLabel1 As Infragistics.Win.Misc.UltraLabel
    Private ultraPanel1 As Infragistics.Win.Misc.UltraPanel
	Private ultraGridBagLayoutPanel1 As Infragistics.Win.Misc.UltraGridBagLayoutPanel
	Private ultraButton4 As Infragistics.Win.Misc.UltraButton
	Private ultraButton3 As Infragistics.Win.Misc.UltraButton
	Private ultraButton1 As Infragistics.Win.Misc.UltraButton
	Private ultraButton2 As Infragistics.Win.Misc.UltraButton
	Private ultraPanel2 As Infragistics.Win.Misc.UltraPanel
	Private ultraGridBagLayoutPanel2 As Infragistics.Win.Misc.UltraGridBagLayoutPanel
	Private ultraButton21 As Infragistics.Win.Misc.UltraButton
	Private ultraButton20 As Infragistics.Win.Misc.UltraButton
	Private ultraButton19 As Infragistics.Win.Misc.UltraButton
	Private ultraButton18 As Infragistics.Win.Misc.UltraButton
	Private ultraButton17 As Infragistics.Win.Misc.UltraButton
	Private ultraButton16 As Infragistics.Win.Misc.UltraButton
	Private ultraButton15 As Infragistics.Win.Misc.UltraButton
	Private ultraButton6 As Infragistics.Win.Misc.UltraButton
	Private ultraButton5 As Infragistics.Win.Misc.UltraButton
	Private ultraPanel4 As Infragistics.Win.Misc.UltraPanel
	Private ultraGridBagLayoutPanel4 As Infragistics.Win.Misc.UltraGridBagLayoutPanel
	Private ultraButton14 As Infragistics.Win.Misc.UltraButton
	Private ultraButton13 As Infragistics.Win.Misc.UltraButton
	Private ultraButton12 As Infragistics.Win.Misc.UltraButton
	Private ultraButton11 As Infragistics.Win.Misc.UltraButton
	Private ultraButton10 As Infragistics.Win.Misc.UltraButton
	Private ultraButton9 As Infragistics.Win.Misc.UltraButton
	Private ultraPanel3 As Infragistics.Win.Misc.UltraPanel
	Private ultraGridBagLayoutPanel3 As Infragistics.Win.Misc.UltraGridBagLayoutPanel
	Private ultraButton8 As Infragistics.Win.Misc.UltraButton
	Private ultraButton7 As Infragistics.Win.Misc.UltraButton

    ''' <summary>
    ''' Clean up any resources being used.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Not (components Is Nothing) Then components.Dispose()
		MyBase.Dispose(disposing)
	End Sub

    ''' <summary>
    ''' Required method for Designer support.
    ''' </summary>
	Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
		Dim ultraExplorerBarGroup1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
		Dim ultraExplorerBarItem1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
		Dim ultraExplorerBarItem2 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
		Dim ultraExplorerBarItem3 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
		Dim ultraExplorerBarItem4 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
		Dim appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim gridBagConstraint1 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint()
		Dim gridBagConstraint2 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint()
		Dim gridBagConstraint3 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint()
		Dim gridBagConstraint4 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint()
		Dim gridBagConstraint5 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint()
		Dim gridBagConstraint6 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint()
		Dim gridBagConstraint7 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint()
		Dim gridBagConstraint8 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint()
		Dim gridBagConstraint9 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint()
		Dim gridBagConstraint10 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint()
		Dim gridBagConstraint11 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint()
		Dim gridBagConstraint12 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint()
		Dim gridBagConstraint13 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint()
		Dim gridBagConstraint14 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint()
		Dim gridBagConstraint15 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint()
		Dim gridBagConstraint16 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint()
		Dim gridBagConstraint17 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint()
		Dim gridBagConstraint18 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint()
		Dim gridBagConstraint19 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint()
		Dim gridBagConstraint20 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint()
		Dim gridBagConstraint21 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint()
		Me.ultraExplorerBar1 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar()
		Me.ultraFormattedTextEditor1 = New Infragistics.Win.FormattedLinkLabel.UltraFormattedTextEditor()
		Me.ultraLabel1 = New Infragistics.Win.Misc.UltraLabel()
		Me.ultraPanel1 = New Infragistics.Win.Misc.UltraPanel()
		Me.ultraGridBagLayoutPanel1 = New Infragistics.Win.Misc.UltraGridBagLayoutPanel()
		Me.ultraButton4 = New Infragistics.Win.Misc.UltraButton()
		Me.ultraButton3 = New Infragistics.Win.Misc.UltraButton()
		Me.ultraButton1 = New Infragistics.Win.Misc.UltraButton()
		Me.ultraButton2 = New Infragistics.Win.Misc.UltraButton()
		Me.ultraPanel2 = New Infragistics.Win.Misc.UltraPanel()
		Me.ultraGridBagLayoutPanel2 = New Infragistics.Win.Misc.UltraGridBagLayoutPanel()
		Me.ultraButton21 = New Infragistics.Win.Misc.UltraButton()
		Me.ultraButton20 = New Infragistics.Win.Misc.UltraButton()
		Me.ultraButton19 = New Infragistics.Win.Misc.UltraButton()
		Me.ultraButton18 = New Infragistics.Win.Misc.UltraButton()
		Me.ultraButton17 = New Infragistics.Win.Misc.UltraButton()
		Me.ultraButton16 = New Infragistics.Win.Misc.UltraButton()
		Me.ultraButton15 = New Infragistics.Win.Misc.UltraButton()
		Me.ultraButton6 = New Infragistics.Win.Misc.UltraButton()
		Me.ultraButton5 = New Infragistics.Win.Misc.UltraButton()
		Me.ultraPanel4 = New Infragistics.Win.Misc.UltraPanel()
		Me.ultraGridBagLayoutPanel4 = New Infragistics.Win.Misc.UltraGridBagLayoutPanel()
		Me.ultraButton14 = New Infragistics.Win.Misc.UltraButton()
		Me.ultraButton13 = New Infragistics.Win.Misc.UltraButton()
		Me.ultraButton12 = New Infragistics.Win.Misc.UltraButton()
		Me.ultraButton11 = New Infragistics.Win.Misc.UltraButton()
		Me.ultraButton10 = New Infragistics.Win.Misc.UltraButton()
		Me.ultraButton9 = New Infragistics.Win.Misc.UltraButton()
		Me.ultraPanel3 = New Infragistics.Win.Misc.UltraPanel()
		Me.ultraGridBagLayoutPanel3 = New Infragistics.Win.Misc.UltraGridBagLayoutPanel()
		Me.ultraButton8 = New Infragistics.Win.Misc.UltraButton()
		Me.ultraButton7 = New Infragistics.Win.Misc.UltraButton()
		CType(Me.ultraExplorerBar1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.ultraPanel1.ClientArea.SuspendLayout()
		Me.ultraPanel1.SuspendLayout()
		CType(Me.ultraGridBagLayoutPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.ultraGridBagLayoutPanel1.SuspendLayout()
		Me.ultraPanel2.ClientArea.SuspendLayout()
		Me.ultraPanel2.SuspendLayout()
		CType(Me.ultraGridBagLayoutPanel2, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.ultraGridBagLayoutPanel2.SuspendLayout()
		Me.ultraPanel4.ClientArea.SuspendLayout()
		Me.ultraPanel4.SuspendLayout()
		CType(Me.ultraGridBagLayoutPanel4, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.ultraGridBagLayoutPanel4.SuspendLayout()
		Me.ultraPanel3.ClientArea.SuspendLayout()
		Me.ultraPanel3.SuspendLayout()
		CType(Me.ultraGridBagLayoutPanel3, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.ultraGridBagLayoutPanel3.SuspendLayout()
		Me.SuspendLayout()
		'
		'ultraExplorerBar1
		'
		resources.ApplyResources(Me.ultraExplorerBar1, "ultraExplorerBar1")
		ultraExplorerBarItem1.Key = "Insets"
		resources.ApplyResources(ultraExplorerBarItem1, "ultraExplorerBarItem1")
		ultraExplorerBarItem1.ForceApplyResources = ""
		ultraExplorerBarItem2.Key = "Anchor"
		resources.ApplyResources(ultraExplorerBarItem2, "ultraExplorerBarItem2")
		ultraExplorerBarItem2.ForceApplyResources = ""
		ultraExplorerBarItem3.Key = "PreferredSize"
		resources.ApplyResources(ultraExplorerBarItem3, "ultraExplorerBarItem3")
		ultraExplorerBarItem3.ForceApplyResources = ""
		ultraExplorerBarItem4.Key = "Weight"
		resources.ApplyResources(ultraExplorerBarItem4, "ultraExplorerBarItem4")
		ultraExplorerBarItem4.ForceApplyResources = ""
		ultraExplorerBarGroup1.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {ultraExplorerBarItem1, ultraExplorerBarItem2, ultraExplorerBarItem3, ultraExplorerBarItem4})
		resources.ApplyResources(ultraExplorerBarGroup1, "ultraExplorerBarGroup1")
		ultraExplorerBarGroup1.ForceApplyResources = ""
		Me.ultraExplorerBar1.Groups.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup() {ultraExplorerBarGroup1})
		Me.ultraExplorerBar1.Name = "ultraExplorerBar1"
		Me.ultraExplorerBar1.Style = Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarStyle.OutlookNavigationPane
		Me.ultraExplorerBar1.ViewStyle = Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarViewStyle.Office2007
		AddHandler Me.ultraExplorerBar1.ItemClick, AddressOf Me.ultraExplorerBar1_ItemClick
		'
		'appearance1
		'
		resources.ApplyResources(appearance1.FontData, "appearance1.FontData")
		resources.ApplyResources(appearance1, "appearance1")
		appearance1.ForceApplyResources = "FontData|"
		Me.ultraFormattedTextEditor1.Appearance = appearance1
		resources.ApplyResources(Me.ultraFormattedTextEditor1, "ultraFormattedTextEditor1")
		Me.ultraFormattedTextEditor1.Name = "ultraFormattedTextEditor1"
		'
		'ultraLabel1
		'
		resources.ApplyResources(Me.ultraLabel1, "ultraLabel1")
		Me.ultraLabel1.Name = "ultraLabel1"
		'
		'ultraPanel1.ClientArea
		'
		Me.ultraPanel1.ClientArea.Controls.Add(Me.ultraGridBagLayoutPanel1)
		resources.ApplyResources(Me.ultraPanel1, "ultraPanel1")
		Me.ultraPanel1.Name = "ultraPanel1"
		'
		'ultraGridBagLayoutPanel1
		'
		Me.ultraGridBagLayoutPanel1.Controls.Add(Me.ultraButton4)
		Me.ultraGridBagLayoutPanel1.Controls.Add(Me.ultraButton3)
		Me.ultraGridBagLayoutPanel1.Controls.Add(Me.ultraButton1)
		Me.ultraGridBagLayoutPanel1.Controls.Add(Me.ultraButton2)
		resources.ApplyResources(Me.ultraGridBagLayoutPanel1, "ultraGridBagLayoutPanel1")
		Me.ultraGridBagLayoutPanel1.ExpandToFitHeight = True
		Me.ultraGridBagLayoutPanel1.ExpandToFitWidth = True
		Me.ultraGridBagLayoutPanel1.Name = "ultraGridBagLayoutPanel1"
		'
		'ultraButton4
		'
		gridBagConstraint1.Fill = Infragistics.Win.Layout.FillType.Both
		gridBagConstraint1.OriginX = 1
		gridBagConstraint1.OriginY = 1
		Me.ultraGridBagLayoutPanel1.SetGridBagConstraint(Me.ultraButton4, gridBagConstraint1)
		resources.ApplyResources(Me.ultraButton4, "ultraButton4")
		Me.ultraButton4.Name = "ultraButton4"
		Me.ultraGridBagLayoutPanel1.SetPreferredSize(Me.ultraButton4, New System.Drawing.Size(100, 100))
		'
		'ultraButton3
		'
		gridBagConstraint2.Fill = Infragistics.Win.Layout.FillType.Both
		gridBagConstraint2.Insets.Left = 10
		gridBagConstraint2.Insets.Top = 15
		gridBagConstraint2.OriginX = 0
		gridBagConstraint2.OriginY = 1
		Me.ultraGridBagLayoutPanel1.SetGridBagConstraint(Me.ultraButton3, gridBagConstraint2)
		resources.ApplyResources(Me.ultraButton3, "ultraButton3")
		Me.ultraButton3.Name = "ultraButton3"
		Me.ultraGridBagLayoutPanel1.SetPreferredSize(Me.ultraButton3, New System.Drawing.Size(100, 100))
		'
		'ultraButton1
		'
		gridBagConstraint3.Fill = Infragistics.Win.Layout.FillType.Both
		gridBagConstraint3.OriginX = 0
		gridBagConstraint3.OriginY = 0
		Me.ultraGridBagLayoutPanel1.SetGridBagConstraint(Me.ultraButton1, gridBagConstraint3)
		resources.ApplyResources(Me.ultraButton1, "ultraButton1")
		Me.ultraButton1.Name = "ultraButton1"
		Me.ultraGridBagLayoutPanel1.SetPreferredSize(Me.ultraButton1, New System.Drawing.Size(100, 100))
		'
		'ultraButton2
		'
		gridBagConstraint4.Fill = Infragistics.Win.Layout.FillType.Both
		gridBagConstraint4.OriginX = 1
		gridBagConstraint4.OriginY = 0
		Me.ultraGridBagLayoutPanel1.SetGridBagConstraint(Me.ultraButton2, gridBagConstraint4)
		resources.ApplyResources(Me.ultraButton2, "ultraButton2")
		Me.ultraButton2.Name = "ultraButton2"
		Me.ultraGridBagLayoutPanel1.SetPreferredSize(Me.ultraButton2, New System.Drawing.Size(100, 100))
		'
		'ultraPanel2.ClientArea
		'
		Me.ultraPanel2.ClientArea.Controls.Add(Me.ultraGridBagLayoutPanel2)
		resources.ApplyResources(Me.ultraPanel2, "ultraPanel2")
		Me.ultraPanel2.Name = "ultraPanel2"
		'
		'ultraGridBagLayoutPanel2
		'
		Me.ultraGridBagLayoutPanel2.Controls.Add(Me.ultraButton21)
		Me.ultraGridBagLayoutPanel2.Controls.Add(Me.ultraButton20)
		Me.ultraGridBagLayoutPanel2.Controls.Add(Me.ultraButton19)
		Me.ultraGridBagLayoutPanel2.Controls.Add(Me.ultraButton18)
		Me.ultraGridBagLayoutPanel2.Controls.Add(Me.ultraButton17)
		Me.ultraGridBagLayoutPanel2.Controls.Add(Me.ultraButton16)
		Me.ultraGridBagLayoutPanel2.Controls.Add(Me.ultraButton15)
		Me.ultraGridBagLayoutPanel2.Controls.Add(Me.ultraButton6)
		Me.ultraGridBagLayoutPanel2.Controls.Add(Me.ultraButton5)
		resources.ApplyResources(Me.ultraGridBagLayoutPanel2, "ultraGridBagLayoutPanel2")
		Me.ultraGridBagLayoutPanel2.ExpandToFitHeight = True
		Me.ultraGridBagLayoutPanel2.ExpandToFitWidth = True
		Me.ultraGridBagLayoutPanel2.Name = "ultraGridBagLayoutPanel2"
		'
		'ultraButton21
		'
		gridBagConstraint5.Anchor = Infragistics.Win.Layout.AnchorType.NorthWest
		gridBagConstraint5.OriginX = 2
		gridBagConstraint5.OriginY = 0
		Me.ultraGridBagLayoutPanel2.SetGridBagConstraint(Me.ultraButton21, gridBagConstraint5)
		resources.ApplyResources(Me.ultraButton21, "ultraButton21")
		Me.ultraButton21.Name = "ultraButton21"
		Me.ultraGridBagLayoutPanel2.SetPreferredSize(Me.ultraButton21, New System.Drawing.Size(80, 24))
		'
		'ultraButton20
		'
		gridBagConstraint6.Anchor = Infragistics.Win.Layout.AnchorType.SouthEast
		gridBagConstraint6.OriginX = 1
		gridBagConstraint6.OriginY = 0
		Me.ultraGridBagLayoutPanel2.SetGridBagConstraint(Me.ultraButton20, gridBagConstraint6)
		resources.ApplyResources(Me.ultraButton20, "ultraButton20")
		Me.ultraButton20.Name = "ultraButton20"
		Me.ultraGridBagLayoutPanel2.SetPreferredSize(Me.ultraButton20, New System.Drawing.Size(60, 23))
		'
		'ultraButton19
		'
		gridBagConstraint7.Anchor = Infragistics.Win.Layout.AnchorType.West
		gridBagConstraint7.OriginX = 0
		gridBagConstraint7.OriginY = 0
		Me.ultraGridBagLayoutPanel2.SetGridBagConstraint(Me.ultraButton19, gridBagConstraint7)
		resources.ApplyResources(Me.ultraButton19, "ultraButton19")
		Me.ultraButton19.Name = "ultraButton19"
		Me.ultraGridBagLayoutPanel2.SetPreferredSize(Me.ultraButton19, New System.Drawing.Size(70, 24))
		'
		'ultraButton18
		'
		gridBagConstraint8.Anchor = Infragistics.Win.Layout.AnchorType.East
		gridBagConstraint8.OriginX = 2
		gridBagConstraint8.OriginY = 0
		Me.ultraGridBagLayoutPanel2.SetGridBagConstraint(Me.ultraButton18, gridBagConstraint8)
		resources.ApplyResources(Me.ultraButton18, "ultraButton18")
		Me.ultraButton18.Name = "ultraButton18"
		Me.ultraGridBagLayoutPanel2.SetPreferredSize(Me.ultraButton18, New System.Drawing.Size(60, 24))
		'
		'ultraButton17
		'
		gridBagConstraint9.OriginX = 1
		gridBagConstraint9.OriginY = 0
		Me.ultraGridBagLayoutPanel2.SetGridBagConstraint(Me.ultraButton17, gridBagConstraint9)
		resources.ApplyResources(Me.ultraButton17, "ultraButton17")
		Me.ultraButton17.Name = "ultraButton17"
		Me.ultraGridBagLayoutPanel2.SetPreferredSize(Me.ultraButton17, New System.Drawing.Size(60, 23))
		'
		'ultraButton16
		'
		gridBagConstraint10.Anchor = Infragistics.Win.Layout.AnchorType.North
		gridBagConstraint10.OriginX = 0
		gridBagConstraint10.OriginY = 0
		Me.ultraGridBagLayoutPanel2.SetGridBagConstraint(Me.ultraButton16, gridBagConstraint10)
		resources.ApplyResources(Me.ultraButton16, "ultraButton16")
		Me.ultraButton16.Name = "ultraButton16"
		Me.ultraGridBagLayoutPanel2.SetPreferredSize(Me.ultraButton16, New System.Drawing.Size(60, 23))
		'
		'ultraButton15
		'
		gridBagConstraint11.Anchor = Infragistics.Win.Layout.AnchorType.SouthWest
		gridBagConstraint11.OriginX = 2
		gridBagConstraint11.OriginY = 0
		Me.ultraGridBagLayoutPanel2.SetGridBagConstraint(Me.ultraButton15, gridBagConstraint11)
		resources.ApplyResources(Me.ultraButton15, "ultraButton15")
		Me.ultraButton15.Name = "ultraButton15"
		Me.ultraGridBagLayoutPanel2.SetPreferredSize(Me.ultraButton15, New System.Drawing.Size(70, 23))
		'
		'ultraButton6
		'
		gridBagConstraint12.Anchor = Infragistics.Win.Layout.AnchorType.NorthEast
		gridBagConstraint12.OriginX = 1
		gridBagConstraint12.OriginY = 0
		Me.ultraGridBagLayoutPanel2.SetGridBagConstraint(Me.ultraButton6, gridBagConstraint12)
		resources.ApplyResources(Me.ultraButton6, "ultraButton6")
		Me.ultraButton6.Name = "ultraButton6"
		Me.ultraGridBagLayoutPanel2.SetPreferredSize(Me.ultraButton6, New System.Drawing.Size(60, 24))
		'
		'ultraButton5
		'
		gridBagConstraint13.Anchor = Infragistics.Win.Layout.AnchorType.South
		gridBagConstraint13.OriginX = 0
		gridBagConstraint13.OriginY = 0
		Me.ultraGridBagLayoutPanel2.SetGridBagConstraint(Me.ultraButton5, gridBagConstraint13)
		resources.ApplyResources(Me.ultraButton5, "ultraButton5")
		Me.ultraButton5.Name = "ultraButton5"
		Me.ultraGridBagLayoutPanel2.SetPreferredSize(Me.ultraButton5, New System.Drawing.Size(60, 24))
		'
		'ultraPanel4.ClientArea
		'
		Me.ultraPanel4.ClientArea.Controls.Add(Me.ultraGridBagLayoutPanel4)
		resources.ApplyResources(Me.ultraPanel4, "ultraPanel4")
		Me.ultraPanel4.Name = "ultraPanel4"
		'
		'ultraGridBagLayoutPanel4
		'
		Me.ultraGridBagLayoutPanel4.Controls.Add(Me.ultraButton14)
		Me.ultraGridBagLayoutPanel4.Controls.Add(Me.ultraButton13)
		Me.ultraGridBagLayoutPanel4.Controls.Add(Me.ultraButton12)
		Me.ultraGridBagLayoutPanel4.Controls.Add(Me.ultraButton11)
		Me.ultraGridBagLayoutPanel4.Controls.Add(Me.ultraButton10)
		Me.ultraGridBagLayoutPanel4.Controls.Add(Me.ultraButton9)
		resources.ApplyResources(Me.ultraGridBagLayoutPanel4, "ultraGridBagLayoutPanel4")
		Me.ultraGridBagLayoutPanel4.Name = "ultraGridBagLayoutPanel4"
		'
		'ultraButton14
		'
		gridBagConstraint14.Fill = Infragistics.Win.Layout.FillType.Both
		gridBagConstraint14.OriginX = 2
		gridBagConstraint14.OriginY = 1
		Me.ultraGridBagLayoutPanel4.SetGridBagConstraint(Me.ultraButton14, gridBagConstraint14)
		resources.ApplyResources(Me.ultraButton14, "ultraButton14")
		Me.ultraButton14.Name = "ultraButton14"
		Me.ultraGridBagLayoutPanel4.SetPreferredSize(Me.ultraButton14, New System.Drawing.Size(75, 23))
		'
		'ultraButton13
		'
		gridBagConstraint15.Fill = Infragistics.Win.Layout.FillType.Both
		gridBagConstraint15.OriginX = 1
		gridBagConstraint15.OriginY = 1
		Me.ultraGridBagLayoutPanel4.SetGridBagConstraint(Me.ultraButton13, gridBagConstraint15)
		resources.ApplyResources(Me.ultraButton13, "ultraButton13")
		Me.ultraButton13.Name = "ultraButton13"
		Me.ultraGridBagLayoutPanel4.SetPreferredSize(Me.ultraButton13, New System.Drawing.Size(75, 23))
		'
		'ultraButton12
		'
		gridBagConstraint16.Fill = Infragistics.Win.Layout.FillType.Both
		gridBagConstraint16.OriginX = 0
		gridBagConstraint16.OriginY = 1
		gridBagConstraint16.WeightY = 20!
		Me.ultraGridBagLayoutPanel4.SetGridBagConstraint(Me.ultraButton12, gridBagConstraint16)
		resources.ApplyResources(Me.ultraButton12, "ultraButton12")
		Me.ultraButton12.Name = "ultraButton12"
		Me.ultraGridBagLayoutPanel4.SetPreferredSize(Me.ultraButton12, New System.Drawing.Size(101, 23))
		'
		'ultraButton11
		'
		gridBagConstraint17.Fill = Infragistics.Win.Layout.FillType.Both
		gridBagConstraint17.OriginX = 2
		gridBagConstraint17.OriginY = 0
		Me.ultraGridBagLayoutPanel4.SetGridBagConstraint(Me.ultraButton11, gridBagConstraint17)
		resources.ApplyResources(Me.ultraButton11, "ultraButton11")
		Me.ultraButton11.Name = "ultraButton11"
		Me.ultraGridBagLayoutPanel4.SetPreferredSize(Me.ultraButton11, New System.Drawing.Size(75, 74))
		'
		'ultraButton10
		'
		gridBagConstraint18.Fill = Infragistics.Win.Layout.FillType.Both
		gridBagConstraint18.OriginX = 1
		gridBagConstraint18.OriginY = 0
		gridBagConstraint18.WeightX = 10!
		Me.ultraGridBagLayoutPanel4.SetGridBagConstraint(Me.ultraButton10, gridBagConstraint18)
		resources.ApplyResources(Me.ultraButton10, "ultraButton10")
		Me.ultraButton10.Name = "ultraButton10"
		Me.ultraGridBagLayoutPanel4.SetPreferredSize(Me.ultraButton10, New System.Drawing.Size(231, 74))
		'
		'ultraButton9
		'
		gridBagConstraint19.Fill = Infragistics.Win.Layout.FillType.Both
		gridBagConstraint19.OriginX = 0
		gridBagConstraint19.OriginY = 0
		gridBagConstraint19.WeightX = 20!
		gridBagConstraint19.WeightY = 10!
		Me.ultraGridBagLayoutPanel4.SetGridBagConstraint(Me.ultraButton9, gridBagConstraint19)
		resources.ApplyResources(Me.ultraButton9, "ultraButton9")
		Me.ultraButton9.Name = "ultraButton9"
		Me.ultraGridBagLayoutPanel4.SetPreferredSize(Me.ultraButton9, New System.Drawing.Size(100, 100))
		'
		'ultraPanel3.ClientArea
		'
		Me.ultraPanel3.ClientArea.Controls.Add(Me.ultraGridBagLayoutPanel3)
		resources.ApplyResources(Me.ultraPanel3, "ultraPanel3")
		Me.ultraPanel3.Name = "ultraPanel3"
		'
		'ultraGridBagLayoutPanel3
		'
		Me.ultraGridBagLayoutPanel3.Controls.Add(Me.ultraButton8)
		Me.ultraGridBagLayoutPanel3.Controls.Add(Me.ultraButton7)
		resources.ApplyResources(Me.ultraGridBagLayoutPanel3, "ultraGridBagLayoutPanel3")
		Me.ultraGridBagLayoutPanel3.ExpandToFitHeight = True
		Me.ultraGridBagLayoutPanel3.ExpandToFitWidth = True
		Me.ultraGridBagLayoutPanel3.Name = "ultraGridBagLayoutPanel3"
		'
		'ultraButton8
		'
		gridBagConstraint20.Fill = Infragistics.Win.Layout.FillType.Both
		gridBagConstraint20.OriginX = 1
		gridBagConstraint20.OriginY = 0
		Me.ultraGridBagLayoutPanel3.SetGridBagConstraint(Me.ultraButton8, gridBagConstraint20)
		resources.ApplyResources(Me.ultraButton8, "ultraButton8")
		Me.ultraButton8.Name = "ultraButton8"
		Me.ultraGridBagLayoutPanel3.SetPreferredSize(Me.ultraButton8, New System.Drawing.Size(100, 100))
		'
		'ultraButton7
		'
		gridBagConstraint21.Fill = Infragistics.Win.Layout.FillType.Both
		gridBagConstraint21.OriginX = 0
		gridBagConstraint21.OriginY = 0
		Me.ultraGridBagLayoutPanel3.SetGridBagConstraint(Me.ultraButton7, gridBagConstraint21)
		resources.ApplyResources(Me.ultraButton7, "ultraButton7")
		Me.ultraButton7.Name = "ultraButton7"
		Me.ultraGridBagLayoutPanel3.SetPreferredSize(Me.ultraButton7, New System.Drawing.Size(100, 100))
		'
		'$this
		'
		resources.ApplyResources(Me, "$this")
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.Controls.Add(Me.ultraPanel3)
		Me.Controls.Add(Me.ultraPanel4)
		Me.Controls.Add(Me.ultraPanel2)
		Me.Controls.Add(Me.ultraPanel1)
		Me.Controls.Add(Me.ultraLabel1)
		Me.Controls.Add(Me.ultraFormattedTextEditor1)
		Me.Controls.Add(Me.ultraExplorerBar1)
		Me.Name = "Form1"
		AddHandler Load, AddressOf Me.Form1_Load
		CType(Me.ultraExplorerBar1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ultraPanel1.ClientArea.ResumeLayout(False)
		Me.ultraPanel1.ResumeLayout(False)
		CType(Me.ultraGridBagLayoutPanel1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ultraGridBagLayoutPanel1.ResumeLayout(False)
		Me.ultraPanel2.ClientArea.ResumeLayout(False)
		Me.ultraPanel2.ResumeLayout(False)
		CType(Me.ultraGridBagLayoutPanel2, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ultraGridBagLayoutPanel2.ResumeLayout(False)
		Me.ultraPanel4.ClientArea.ResumeLayout(False)
		Me.ultraPanel4.ResumeLayout(False)
		CType(Me.ultraGridBagLayoutPanel4, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ultraGridBagLayoutPanel4.ResumeLayout(False)
		Me.ultraPanel3.ClientArea.ResumeLayout(False)
		Me.ultraPanel3.ResumeLayout(False)
		CType(Me.ultraGridBagLayoutPanel3, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ultraGridBagLayoutPanel3.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub

End Class
