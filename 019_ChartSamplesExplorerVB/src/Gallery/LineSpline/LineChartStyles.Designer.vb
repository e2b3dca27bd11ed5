Namespace Gallery.LineSpline
	Partial Class LineChartStyles
		Inherits System.Windows.Forms.Form

		'Form overrides dispose to clean up the component list.
		Protected Overrides Sub Dispose(ByVal disposing As Boolean)

			If disposing Then
				If Not (components Is Nothing) Then
					components.Dispose()
				End If
			End If
			MyBase.Dispose(disposing)

		End Sub

		'Required by the Windows Form Designer
		Private components As System.ComponentModel.Container = Nothing

		Private ultraChart1 As Infragistics.Win.UltraWinChart.UltraChart
		Private ultraExpandableGroupBox1 As Infragistics.Win.Misc.UltraExpandableGroupBox
		Private ultraExpandableGroupBoxPanel1 As Infragistics.Win.Misc.UltraExpandableGroupBoxPanel
		Private ultraLabel1 As Infragistics.Win.Misc.UltraLabel
		Private ultraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
		Friend WithEvents UltraTabControl1 As Infragistics.Win.UltraWinTabControl.UltraTabControl
		Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
		Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
		Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
		Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
		Friend WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel
		Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
		Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
		Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
		Friend WithEvents UltraLabel6 As Infragistics.Win.Misc.UltraLabel
		Friend WithEvents cmbMidPointAnchorsMonday As System.Windows.Forms.ComboBox
		Friend WithEvents cmbEndStyleMonday As System.Windows.Forms.ComboBox
		Friend WithEvents cmbStartStyleMonday As System.Windows.Forms.ComboBox
		Friend WithEvents cmbDrawStyleMonday As System.Windows.Forms.ComboBox
		Friend WithEvents numThicknessMonday As Infragistics.Win.UltraWinEditors.UltraNumericEditor
		Friend WithEvents numThicknessTuesday As Infragistics.Win.UltraWinEditors.UltraNumericEditor
		Friend WithEvents UltraLabel7 As Infragistics.Win.Misc.UltraLabel
		Friend WithEvents cmbMidPointAnchorsTuesday As System.Windows.Forms.ComboBox
		Friend WithEvents UltraLabel8 As Infragistics.Win.Misc.UltraLabel
		Friend WithEvents cmbEndStyleTuesday As System.Windows.Forms.ComboBox
		Friend WithEvents UltraLabel9 As Infragistics.Win.Misc.UltraLabel
		Friend WithEvents cmbStartStyleTuesday As System.Windows.Forms.ComboBox
		Friend WithEvents UltraLabel10 As Infragistics.Win.Misc.UltraLabel
		Friend WithEvents cmbDrawStyleTuesday As System.Windows.Forms.ComboBox
		Friend WithEvents UltraLabel11 As Infragistics.Win.Misc.UltraLabel
		Friend WithEvents numThicknessWednesday As Infragistics.Win.UltraWinEditors.UltraNumericEditor
		Friend WithEvents UltraLabel12 As Infragistics.Win.Misc.UltraLabel
		Friend WithEvents cmbMidPointAnchorsWednesday As System.Windows.Forms.ComboBox
		Friend WithEvents UltraLabel13 As Infragistics.Win.Misc.UltraLabel
		Friend WithEvents cmbEndStyleWednesday As System.Windows.Forms.ComboBox
		Friend WithEvents UltraLabel14 As Infragistics.Win.Misc.UltraLabel
		Friend WithEvents cmbStartStyleWednesday As System.Windows.Forms.ComboBox
		Friend WithEvents UltraLabel15 As Infragistics.Win.Misc.UltraLabel
		Friend WithEvents cmbDrawStyleWednesday As System.Windows.Forms.ComboBox
		Friend WithEvents UltraLabel16 As Infragistics.Win.Misc.UltraLabel
		Friend WithEvents UltraLabel17 As Infragistics.Win.Misc.UltraLabel
		Friend WithEvents cmbSymbolIconMonday As System.Windows.Forms.ComboBox
		Friend WithEvents cmbSymbolIconTuesday As System.Windows.Forms.ComboBox
		Friend WithEvents UltraLabel18 As Infragistics.Win.Misc.UltraLabel
		Friend WithEvents cmbSymbolIconWednesday As System.Windows.Forms.ComboBox
		Friend WithEvents UltraLabel19 As Infragistics.Win.Misc.UltraLabel
		Private Sub InitializeComponent()
			Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(LineChartStyles))
			Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
			Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
			Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
			Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
			Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
			Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
			Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
			Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
			Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
			Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
			Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
			Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
			Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
			Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
			Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
			Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
			Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
			Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
			Dim PaintElement19 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement
			Dim PaintElement17 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement
			Dim PaintElement18 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement
			Dim PaintElement21 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement
			Dim PaintElement20 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement
			Dim PaintElement3 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement
			Dim LineChartAppearance1 As Infragistics.UltraChart.Resources.Appearance.LineChartAppearance = New Infragistics.UltraChart.Resources.Appearance.LineChartAppearance
			Dim LineAppearance1 As Infragistics.UltraChart.Resources.Appearance.LineAppearance = New Infragistics.UltraChart.Resources.Appearance.LineAppearance
			Dim PaintElement1 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement
			Dim LineAppearance2 As Infragistics.UltraChart.Resources.Appearance.LineAppearance = New Infragistics.UltraChart.Resources.Appearance.LineAppearance
			Dim PaintElement2 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement
			Dim LineAppearance3 As Infragistics.UltraChart.Resources.Appearance.LineAppearance = New Infragistics.UltraChart.Resources.Appearance.LineAppearance
			Dim PaintElement4 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement
			Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
			Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
			Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
			Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
			Me.cmbSymbolIconMonday = New System.Windows.Forms.ComboBox
			Me.UltraLabel17 = New Infragistics.Win.Misc.UltraLabel
			Me.numThicknessMonday = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
			Me.UltraLabel6 = New Infragistics.Win.Misc.UltraLabel
			Me.cmbMidPointAnchorsMonday = New System.Windows.Forms.ComboBox
			Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel
			Me.cmbEndStyleMonday = New System.Windows.Forms.ComboBox
			Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel
			Me.cmbStartStyleMonday = New System.Windows.Forms.ComboBox
			Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel
			Me.cmbDrawStyleMonday = New System.Windows.Forms.ComboBox
			Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel
			Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
			Me.cmbSymbolIconTuesday = New System.Windows.Forms.ComboBox
			Me.UltraLabel18 = New Infragistics.Win.Misc.UltraLabel
			Me.numThicknessTuesday = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
			Me.UltraLabel7 = New Infragistics.Win.Misc.UltraLabel
			Me.cmbMidPointAnchorsTuesday = New System.Windows.Forms.ComboBox
			Me.UltraLabel8 = New Infragistics.Win.Misc.UltraLabel
			Me.cmbEndStyleTuesday = New System.Windows.Forms.ComboBox
			Me.UltraLabel9 = New Infragistics.Win.Misc.UltraLabel
			Me.cmbStartStyleTuesday = New System.Windows.Forms.ComboBox
			Me.UltraLabel10 = New Infragistics.Win.Misc.UltraLabel
			Me.cmbDrawStyleTuesday = New System.Windows.Forms.ComboBox
			Me.UltraLabel11 = New Infragistics.Win.Misc.UltraLabel
			Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
			Me.cmbSymbolIconWednesday = New System.Windows.Forms.ComboBox
			Me.UltraLabel19 = New Infragistics.Win.Misc.UltraLabel
			Me.numThicknessWednesday = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
			Me.UltraLabel12 = New Infragistics.Win.Misc.UltraLabel
			Me.cmbMidPointAnchorsWednesday = New System.Windows.Forms.ComboBox
			Me.UltraLabel13 = New Infragistics.Win.Misc.UltraLabel
			Me.cmbEndStyleWednesday = New System.Windows.Forms.ComboBox
			Me.UltraLabel14 = New Infragistics.Win.Misc.UltraLabel
			Me.cmbStartStyleWednesday = New System.Windows.Forms.ComboBox
			Me.UltraLabel15 = New Infragistics.Win.Misc.UltraLabel
			Me.cmbDrawStyleWednesday = New System.Windows.Forms.ComboBox
			Me.UltraLabel16 = New Infragistics.Win.Misc.UltraLabel
			Me.ultraChart1 = New Infragistics.Win.UltraWinChart.UltraChart
			Me.ultraExpandableGroupBox1 = New Infragistics.Win.Misc.UltraExpandableGroupBox
			Me.ultraExpandableGroupBoxPanel1 = New Infragistics.Win.Misc.UltraExpandableGroupBoxPanel
			Me.ultraLabel1 = New Infragistics.Win.Misc.UltraLabel
			Me.ultraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox
			Me.UltraTabControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabControl
			Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
			Me.UltraTabPageControl1.SuspendLayout()
			CType(Me.numThicknessMonday, System.ComponentModel.ISupportInitialize).BeginInit()
			Me.UltraTabPageControl2.SuspendLayout()
			CType(Me.numThicknessTuesday, System.ComponentModel.ISupportInitialize).BeginInit()
			Me.UltraTabPageControl3.SuspendLayout()
			CType(Me.numThicknessWednesday, System.ComponentModel.ISupportInitialize).BeginInit()
			CType(Me.ultraChart1, System.ComponentModel.ISupportInitialize).BeginInit()
			CType(Me.ultraExpandableGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
			Me.ultraExpandableGroupBox1.SuspendLayout()
			Me.ultraExpandableGroupBoxPanel1.SuspendLayout()
			CType(Me.ultraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
			Me.ultraGroupBox1.SuspendLayout()
			CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
			Me.UltraTabControl1.SuspendLayout()
			Me.SuspendLayout()
			'
			'UltraTabPageControl1
			'
			Me.UltraTabPageControl1.Controls.Add(Me.cmbSymbolIconMonday)
			Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel17)
			Me.UltraTabPageControl1.Controls.Add(Me.numThicknessMonday)
			Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel6)
			Me.UltraTabPageControl1.Controls.Add(Me.cmbMidPointAnchorsMonday)
			Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel5)
			Me.UltraTabPageControl1.Controls.Add(Me.cmbEndStyleMonday)
			Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel4)
			Me.UltraTabPageControl1.Controls.Add(Me.cmbStartStyleMonday)
			Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel3)
			Me.UltraTabPageControl1.Controls.Add(Me.cmbDrawStyleMonday)
			Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel2)
			resources.ApplyResources(Me.UltraTabPageControl1, "UltraTabPageControl1")
			Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
			'
			'cmbSymbolIconMonday
			'
			resources.ApplyResources(Me.cmbSymbolIconMonday, "cmbSymbolIconMonday")
			Me.cmbSymbolIconMonday.Name = "cmbSymbolIconMonday"
			'
			'UltraLabel17
			'
			Appearance1.BackColor = System.Drawing.Color.Transparent
			Me.UltraLabel17.Appearance = Appearance1
			resources.ApplyResources(Me.UltraLabel17, "UltraLabel17")
			Me.UltraLabel17.Name = "UltraLabel17"
			'
			'numThicknessMonday
			'
			resources.ApplyResources(Me.numThicknessMonday, "numThicknessMonday")
			Me.numThicknessMonday.Name = "numThicknessMonday"
			Me.numThicknessMonday.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
			'
			'UltraLabel6
			'
			Appearance7.BackColor = System.Drawing.Color.Transparent
			Me.UltraLabel6.Appearance = Appearance7
			resources.ApplyResources(Me.UltraLabel6, "UltraLabel6")
			Me.UltraLabel6.Name = "UltraLabel6"
			'
			'cmbMidPointAnchorsMonday
			'
			Me.cmbMidPointAnchorsMonday.Items.AddRange(New Object() {resources.GetString("cmbMidPointAnchorsMonday.Items"), resources.GetString("cmbMidPointAnchorsMonday.Items1")})
			resources.ApplyResources(Me.cmbMidPointAnchorsMonday, "cmbMidPointAnchorsMonday")
			Me.cmbMidPointAnchorsMonday.Name = "cmbMidPointAnchorsMonday"
			'
			'UltraLabel5
			'
			Appearance3.BackColor = System.Drawing.Color.Transparent
			Me.UltraLabel5.Appearance = Appearance3
			resources.ApplyResources(Me.UltraLabel5, "UltraLabel5")
			Me.UltraLabel5.Name = "UltraLabel5"
			'
			'cmbEndStyleMonday
			'
			resources.ApplyResources(Me.cmbEndStyleMonday, "cmbEndStyleMonday")
			Me.cmbEndStyleMonday.Name = "cmbEndStyleMonday"
			'
			'UltraLabel4
			'
			Appearance8.BackColor = System.Drawing.Color.Transparent
			Me.UltraLabel4.Appearance = Appearance8
			resources.ApplyResources(Me.UltraLabel4, "UltraLabel4")
			Me.UltraLabel4.Name = "UltraLabel4"
			'
			'cmbStartStyleMonday
			'
			resources.ApplyResources(Me.cmbStartStyleMonday, "cmbStartStyleMonday")
			Me.cmbStartStyleMonday.Name = "cmbStartStyleMonday"
			'
			'UltraLabel3
			'
			Appearance2.BackColor = System.Drawing.Color.Transparent
			Me.UltraLabel3.Appearance = Appearance2
			resources.ApplyResources(Me.UltraLabel3, "UltraLabel3")
			Me.UltraLabel3.Name = "UltraLabel3"
			'
			'cmbDrawStyleMonday
			'
			resources.ApplyResources(Me.cmbDrawStyleMonday, "cmbDrawStyleMonday")
			Me.cmbDrawStyleMonday.Name = "cmbDrawStyleMonday"
			'
			'UltraLabel2
			'
			Appearance9.BackColor = System.Drawing.Color.Transparent
			Me.UltraLabel2.Appearance = Appearance9
			resources.ApplyResources(Me.UltraLabel2, "UltraLabel2")
			Me.UltraLabel2.Name = "UltraLabel2"
			'
			'UltraTabPageControl2
			'
			Me.UltraTabPageControl2.Controls.Add(Me.cmbSymbolIconTuesday)
			Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel18)
			Me.UltraTabPageControl2.Controls.Add(Me.numThicknessTuesday)
			Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel7)
			Me.UltraTabPageControl2.Controls.Add(Me.cmbMidPointAnchorsTuesday)
			Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel8)
			Me.UltraTabPageControl2.Controls.Add(Me.cmbEndStyleTuesday)
			Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel9)
			Me.UltraTabPageControl2.Controls.Add(Me.cmbStartStyleTuesday)
			Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel10)
			Me.UltraTabPageControl2.Controls.Add(Me.cmbDrawStyleTuesday)
			Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel11)
			resources.ApplyResources(Me.UltraTabPageControl2, "UltraTabPageControl2")
			Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
			'
			'cmbSymbolIconTuesday
			'
			resources.ApplyResources(Me.cmbSymbolIconTuesday, "cmbSymbolIconTuesday")
			Me.cmbSymbolIconTuesday.Name = "cmbSymbolIconTuesday"
			'
			'UltraLabel18
			'
			Appearance14.BackColor = System.Drawing.Color.Transparent
			Me.UltraLabel18.Appearance = Appearance14
			resources.ApplyResources(Me.UltraLabel18, "UltraLabel18")
			Me.UltraLabel18.Name = "UltraLabel18"
			'
			'numThicknessTuesday
			'
			resources.ApplyResources(Me.numThicknessTuesday, "numThicknessTuesday")
			Me.numThicknessTuesday.Name = "numThicknessTuesday"
			Me.numThicknessTuesday.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
			'
			'UltraLabel7
			'
			Appearance15.BackColor = System.Drawing.Color.Transparent
			Me.UltraLabel7.Appearance = Appearance15
			resources.ApplyResources(Me.UltraLabel7, "UltraLabel7")
			Me.UltraLabel7.Name = "UltraLabel7"
			'
			'cmbMidPointAnchorsTuesday
			'
			Me.cmbMidPointAnchorsTuesday.Items.AddRange(New Object() {resources.GetString("cmbMidPointAnchorsTuesday.Items"), resources.GetString("cmbMidPointAnchorsTuesday.Items1")})
			resources.ApplyResources(Me.cmbMidPointAnchorsTuesday, "cmbMidPointAnchorsTuesday")
			Me.cmbMidPointAnchorsTuesday.Name = "cmbMidPointAnchorsTuesday"
			'
			'UltraLabel8
			'
			Appearance4.BackColor = System.Drawing.Color.Transparent
			Me.UltraLabel8.Appearance = Appearance4
			resources.ApplyResources(Me.UltraLabel8, "UltraLabel8")
			Me.UltraLabel8.Name = "UltraLabel8"
			'
			'cmbEndStyleTuesday
			'
			resources.ApplyResources(Me.cmbEndStyleTuesday, "cmbEndStyleTuesday")
			Me.cmbEndStyleTuesday.Name = "cmbEndStyleTuesday"
			'
			'UltraLabel9
			'
			Appearance10.BackColor = System.Drawing.Color.Transparent
			Me.UltraLabel9.Appearance = Appearance10
			resources.ApplyResources(Me.UltraLabel9, "UltraLabel9")
			Me.UltraLabel9.Name = "UltraLabel9"
			'
			'cmbStartStyleTuesday
			'
			resources.ApplyResources(Me.cmbStartStyleTuesday, "cmbStartStyleTuesday")
			Me.cmbStartStyleTuesday.Name = "cmbStartStyleTuesday"
			'
			'UltraLabel10
			'
			Appearance5.BackColor = System.Drawing.Color.Transparent
			Me.UltraLabel10.Appearance = Appearance5
			resources.ApplyResources(Me.UltraLabel10, "UltraLabel10")
			Me.UltraLabel10.Name = "UltraLabel10"
			'
			'cmbDrawStyleTuesday
			'
			resources.ApplyResources(Me.cmbDrawStyleTuesday, "cmbDrawStyleTuesday")
			Me.cmbDrawStyleTuesday.Name = "cmbDrawStyleTuesday"
			'
			'UltraLabel11
			'
			Appearance11.BackColor = System.Drawing.Color.Transparent
			Me.UltraLabel11.Appearance = Appearance11
			resources.ApplyResources(Me.UltraLabel11, "UltraLabel11")
			Me.UltraLabel11.Name = "UltraLabel11"
			'
			'UltraTabPageControl3
			'
			Me.UltraTabPageControl3.Controls.Add(Me.cmbSymbolIconWednesday)
			Me.UltraTabPageControl3.Controls.Add(Me.UltraLabel19)
			Me.UltraTabPageControl3.Controls.Add(Me.numThicknessWednesday)
			Me.UltraTabPageControl3.Controls.Add(Me.UltraLabel12)
			Me.UltraTabPageControl3.Controls.Add(Me.cmbMidPointAnchorsWednesday)
			Me.UltraTabPageControl3.Controls.Add(Me.UltraLabel13)
			Me.UltraTabPageControl3.Controls.Add(Me.cmbEndStyleWednesday)
			Me.UltraTabPageControl3.Controls.Add(Me.UltraLabel14)
			Me.UltraTabPageControl3.Controls.Add(Me.cmbStartStyleWednesday)
			Me.UltraTabPageControl3.Controls.Add(Me.UltraLabel15)
			Me.UltraTabPageControl3.Controls.Add(Me.cmbDrawStyleWednesday)
			Me.UltraTabPageControl3.Controls.Add(Me.UltraLabel16)
			resources.ApplyResources(Me.UltraTabPageControl3, "UltraTabPageControl3")
			Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
			'
			'cmbSymbolIconWednesday
			'
			resources.ApplyResources(Me.cmbSymbolIconWednesday, "cmbSymbolIconWednesday")
			Me.cmbSymbolIconWednesday.Name = "cmbSymbolIconWednesday"
			'
			'UltraLabel19
			'
			Appearance6.BackColor = System.Drawing.Color.Transparent
			Me.UltraLabel19.Appearance = Appearance6
			resources.ApplyResources(Me.UltraLabel19, "UltraLabel19")
			Me.UltraLabel19.Name = "UltraLabel19"
			'
			'numThicknessWednesday
			'
			resources.ApplyResources(Me.numThicknessWednesday, "numThicknessWednesday")
			Me.numThicknessWednesday.Name = "numThicknessWednesday"
			Me.numThicknessWednesday.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
			'
			'UltraLabel12
			'
			Appearance13.BackColor = System.Drawing.Color.Transparent
			Me.UltraLabel12.Appearance = Appearance13
			resources.ApplyResources(Me.UltraLabel12, "UltraLabel12")
			Me.UltraLabel12.Name = "UltraLabel12"
			'
			'cmbMidPointAnchorsWednesday
			'
			Me.cmbMidPointAnchorsWednesday.Items.AddRange(New Object() {resources.GetString("cmbMidPointAnchorsWednesday.Items"), resources.GetString("cmbMidPointAnchorsWednesday.Items1")})
			resources.ApplyResources(Me.cmbMidPointAnchorsWednesday, "cmbMidPointAnchorsWednesday")
			Me.cmbMidPointAnchorsWednesday.Name = "cmbMidPointAnchorsWednesday"
			'
			'UltraLabel13
			'
			Appearance16.BackColor = System.Drawing.Color.Transparent
			Me.UltraLabel13.Appearance = Appearance16
			resources.ApplyResources(Me.UltraLabel13, "UltraLabel13")
			Me.UltraLabel13.Name = "UltraLabel13"
			'
			'cmbEndStyleWednesday
			'
			resources.ApplyResources(Me.cmbEndStyleWednesday, "cmbEndStyleWednesday")
			Me.cmbEndStyleWednesday.Name = "cmbEndStyleWednesday"
			'
			'UltraLabel14
			'
			Appearance12.BackColor = System.Drawing.Color.Transparent
			Me.UltraLabel14.Appearance = Appearance12
			resources.ApplyResources(Me.UltraLabel14, "UltraLabel14")
			Me.UltraLabel14.Name = "UltraLabel14"
			'
			'cmbStartStyleWednesday
			'
			resources.ApplyResources(Me.cmbStartStyleWednesday, "cmbStartStyleWednesday")
			Me.cmbStartStyleWednesday.Name = "cmbStartStyleWednesday"
			'
			'UltraLabel15
			'
			Appearance17.BackColor = System.Drawing.Color.Transparent
			Me.UltraLabel15.Appearance = Appearance17
			resources.ApplyResources(Me.UltraLabel15, "UltraLabel15")
			Me.UltraLabel15.Name = "UltraLabel15"
			'
			'cmbDrawStyleWednesday
			'
			resources.ApplyResources(Me.cmbDrawStyleWednesday, "cmbDrawStyleWednesday")
			Me.cmbDrawStyleWednesday.Name = "cmbDrawStyleWednesday"
			'
			'UltraLabel16
			'
			Appearance18.BackColor = System.Drawing.Color.Transparent
			Me.UltraLabel16.Appearance = Appearance18
			resources.ApplyResources(Me.UltraLabel16, "UltraLabel16")
			Me.UltraLabel16.Name = "UltraLabel16"
			'
			'ultraChart1
			'
			Me.ultraChart1.ChartType = Infragistics.UltraChart.Shared.Styles.ChartType.LineChart
			resources.ApplyResources(Me.ultraChart1, "ultraChart1")
			Me.ultraChart1.Axis.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
			PaintElement19.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
			PaintElement19.Fill = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
			Me.ultraChart1.Axis.PE = PaintElement19
			Me.ultraChart1.Axis.X.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
			Me.ultraChart1.Axis.X.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
			Me.ultraChart1.Axis.X.Labels.ItemFormatString = "<ITEM_LABEL>"
			Me.ultraChart1.Axis.X.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
			Me.ultraChart1.Axis.X.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
			Me.ultraChart1.Axis.X.Labels.SeriesLabels.FormatString = ""
			Me.ultraChart1.Axis.X.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
			Me.ultraChart1.Axis.X.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
			Me.ultraChart1.Axis.X.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
			Me.ultraChart1.Axis.X.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
			Me.ultraChart1.Axis.X.LineThickness = 1
			Me.ultraChart1.Axis.X.MajorGridLines.AlphaLevel = CType(255, Byte)
			Me.ultraChart1.Axis.X.MajorGridLines.Color = System.Drawing.Color.Gainsboro
			Me.ultraChart1.Axis.X.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
			Me.ultraChart1.Axis.X.MajorGridLines.Visible = True
			Me.ultraChart1.Axis.X.MinorGridLines.AlphaLevel = CType(255, Byte)
			Me.ultraChart1.Axis.X.MinorGridLines.Color = System.Drawing.Color.LightGray
			Me.ultraChart1.Axis.X.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
			Me.ultraChart1.Axis.X.MinorGridLines.Visible = False
			Me.ultraChart1.Axis.X.Visible = True
			Me.ultraChart1.Axis.X2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
			Me.ultraChart1.Axis.X2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Far
			Me.ultraChart1.Axis.X2.Labels.ItemFormatString = "<ITEM_LABEL>"
			Me.ultraChart1.Axis.X2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
			Me.ultraChart1.Axis.X2.Labels.SeriesLabels.FormatString = ""
			Me.ultraChart1.Axis.X2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Far
			Me.ultraChart1.Axis.X2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
			Me.ultraChart1.Axis.X2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
			Me.ultraChart1.Axis.X2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
			Me.ultraChart1.Axis.X2.Labels.Visible = False
			Me.ultraChart1.Axis.X2.MajorGridLines.AlphaLevel = CType(255, Byte)
			Me.ultraChart1.Axis.X2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
			Me.ultraChart1.Axis.X2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
			Me.ultraChart1.Axis.X2.MajorGridLines.Visible = True
			Me.ultraChart1.Axis.X2.MinorGridLines.AlphaLevel = CType(255, Byte)
			Me.ultraChart1.Axis.X2.MinorGridLines.Color = System.Drawing.Color.LightGray
			Me.ultraChart1.Axis.X2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
			Me.ultraChart1.Axis.X2.MinorGridLines.Visible = False
			Me.ultraChart1.Axis.X2.Visible = False
			Me.ultraChart1.Axis.Y.Extent = 30
			Me.ultraChart1.Axis.Y.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
			Me.ultraChart1.Axis.Y.Labels.HorizontalAlign = System.Drawing.StringAlignment.Far
			Me.ultraChart1.Axis.Y.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
			Me.ultraChart1.Axis.Y.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Stacked
			Me.ultraChart1.Axis.Y.Labels.SeriesLabels.FormatString = ""
			Me.ultraChart1.Axis.Y.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Far
			Me.ultraChart1.Axis.Y.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Stacked
			Me.ultraChart1.Axis.Y.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
			Me.ultraChart1.Axis.Y.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
			Me.ultraChart1.Axis.Y.LineThickness = 1
			Me.ultraChart1.Axis.Y.MajorGridLines.AlphaLevel = CType(255, Byte)
			Me.ultraChart1.Axis.Y.MajorGridLines.Color = System.Drawing.Color.Gainsboro
			Me.ultraChart1.Axis.Y.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
			Me.ultraChart1.Axis.Y.MajorGridLines.Visible = True
			Me.ultraChart1.Axis.Y.MinorGridLines.AlphaLevel = CType(255, Byte)
			Me.ultraChart1.Axis.Y.MinorGridLines.Color = System.Drawing.Color.LightGray
			Me.ultraChart1.Axis.Y.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
			Me.ultraChart1.Axis.Y.MinorGridLines.Visible = False
			Me.ultraChart1.Axis.Y.TickmarkInterval = 40
			Me.ultraChart1.Axis.Y.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Percentage
			Me.ultraChart1.Axis.Y.Visible = True
			Me.ultraChart1.Axis.Y2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
			Me.ultraChart1.Axis.Y2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
			Me.ultraChart1.Axis.Y2.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
			Me.ultraChart1.Axis.Y2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Stacked
			Me.ultraChart1.Axis.Y2.Labels.SeriesLabels.FormatString = ""
			Me.ultraChart1.Axis.Y2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
			Me.ultraChart1.Axis.Y2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Stacked
			Me.ultraChart1.Axis.Y2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
			Me.ultraChart1.Axis.Y2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
			Me.ultraChart1.Axis.Y2.Labels.Visible = False
			Me.ultraChart1.Axis.Y2.MajorGridLines.AlphaLevel = CType(255, Byte)
			Me.ultraChart1.Axis.Y2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
			Me.ultraChart1.Axis.Y2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
			Me.ultraChart1.Axis.Y2.MajorGridLines.Visible = True
			Me.ultraChart1.Axis.Y2.MinorGridLines.AlphaLevel = CType(255, Byte)
			Me.ultraChart1.Axis.Y2.MinorGridLines.Color = System.Drawing.Color.LightGray
			Me.ultraChart1.Axis.Y2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
			Me.ultraChart1.Axis.Y2.MinorGridLines.Visible = False
			Me.ultraChart1.Axis.Y2.Visible = False
			Me.ultraChart1.Axis.Z.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
			Me.ultraChart1.Axis.Z.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
			Me.ultraChart1.Axis.Z.Labels.ItemFormatString = ""
			Me.ultraChart1.Axis.Z.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Stacked
			Me.ultraChart1.Axis.Z.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
			Me.ultraChart1.Axis.Z.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Stacked
			Me.ultraChart1.Axis.Z.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
			Me.ultraChart1.Axis.Z.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
			Me.ultraChart1.Axis.Z.MajorGridLines.AlphaLevel = CType(255, Byte)
			Me.ultraChart1.Axis.Z.MajorGridLines.Color = System.Drawing.Color.Gainsboro
			Me.ultraChart1.Axis.Z.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
			Me.ultraChart1.Axis.Z.MajorGridLines.Visible = True
			Me.ultraChart1.Axis.Z.MinorGridLines.AlphaLevel = CType(255, Byte)
			Me.ultraChart1.Axis.Z.MinorGridLines.Color = System.Drawing.Color.LightGray
			Me.ultraChart1.Axis.Z.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
			Me.ultraChart1.Axis.Z.MinorGridLines.Visible = False
			Me.ultraChart1.Axis.Z.Visible = False
			Me.ultraChart1.Axis.Z2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
			Me.ultraChart1.Axis.Z2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
			Me.ultraChart1.Axis.Z2.Labels.ItemFormatString = ""
			Me.ultraChart1.Axis.Z2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Stacked
			Me.ultraChart1.Axis.Z2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
			Me.ultraChart1.Axis.Z2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Stacked
			Me.ultraChart1.Axis.Z2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
			Me.ultraChart1.Axis.Z2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
			Me.ultraChart1.Axis.Z2.Labels.Visible = False
			Me.ultraChart1.Axis.Z2.MajorGridLines.AlphaLevel = CType(255, Byte)
			Me.ultraChart1.Axis.Z2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
			Me.ultraChart1.Axis.Z2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
			Me.ultraChart1.Axis.Z2.MajorGridLines.Visible = True
			Me.ultraChart1.Axis.Z2.MinorGridLines.AlphaLevel = CType(255, Byte)
			Me.ultraChart1.Axis.Z2.MinorGridLines.Color = System.Drawing.Color.LightGray
			Me.ultraChart1.Axis.Z2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
			Me.ultraChart1.Axis.Z2.MinorGridLines.Visible = False
			Me.ultraChart1.Axis.Z2.Visible = False
			Me.ultraChart1.Border.CornerRadius = 5
			Me.ultraChart1.ColorModel.AlphaLevel = CType(150, Byte)
			Me.ultraChart1.ColorModel.ModelStyle = Infragistics.UltraChart.Shared.Styles.ColorModels.CustomSkin
			PaintElement17.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.Gradient
			PaintElement17.Fill = System.Drawing.Color.FromArgb(CType(CType(108, Byte), Integer), CType(CType(162, Byte), Integer), CType(CType(36, Byte), Integer))
			PaintElement17.FillGradientStyle = Infragistics.UltraChart.Shared.Styles.GradientStyle.Vertical
			PaintElement17.FillStopColor = System.Drawing.Color.FromArgb(CType(CType(148, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(17, Byte), Integer))
			PaintElement17.Stroke = System.Drawing.Color.Transparent
			PaintElement18.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.Gradient
			PaintElement18.Fill = System.Drawing.Color.FromArgb(CType(CType(7, Byte), Integer), CType(CType(108, Byte), Integer), CType(CType(176, Byte), Integer))
			PaintElement18.FillGradientStyle = Infragistics.UltraChart.Shared.Styles.GradientStyle.Vertical
			PaintElement18.FillStopColor = System.Drawing.Color.FromArgb(CType(CType(53, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(255, Byte), Integer))
			PaintElement18.Stroke = System.Drawing.Color.Transparent
			PaintElement21.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.Gradient
			PaintElement21.Fill = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(5, Byte), Integer))
			PaintElement21.FillGradientStyle = Infragistics.UltraChart.Shared.Styles.GradientStyle.Vertical
			PaintElement21.FillStopColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(117, Byte), Integer), CType(CType(16, Byte), Integer))
			PaintElement21.Stroke = System.Drawing.Color.Transparent
			PaintElement20.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.Gradient
			PaintElement20.Fill = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(2, Byte), Integer))
			PaintElement20.FillGradientStyle = Infragistics.UltraChart.Shared.Styles.GradientStyle.Vertical
			PaintElement20.FillStopColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(81, Byte), Integer))
			PaintElement20.Stroke = System.Drawing.Color.Transparent
			PaintElement3.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.Gradient
			PaintElement3.Fill = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(10, Byte), Integer))
			PaintElement3.FillGradientStyle = Infragistics.UltraChart.Shared.Styles.GradientStyle.Vertical
			PaintElement3.FillStopColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(66, Byte), Integer))
			PaintElement3.Stroke = System.Drawing.Color.Transparent
			Me.ultraChart1.ColorModel.Skin.PEs.AddRange(New Infragistics.UltraChart.Resources.Appearance.PaintElement() {PaintElement17, PaintElement18, PaintElement21, PaintElement20, PaintElement3})
			Me.ultraChart1.Data.EmptyStyle.LineStyle.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
			Me.ultraChart1.Data.SwapRowsAndColumns = True
			Me.ultraChart1.ForeColor = System.Drawing.SystemColors.ControlText
			Me.ultraChart1.Legend.Font = New System.Drawing.Font("Verdana", 7.0!)
			Me.ultraChart1.Legend.Location = Infragistics.UltraChart.Shared.Styles.LegendLocation.Left
			Me.ultraChart1.Legend.Visible = True
			PaintElement1.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
			LineAppearance1.IconAppearance.PE = PaintElement1
			LineAppearance1.Key = "Monday"
			PaintElement2.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
			LineAppearance2.IconAppearance.PE = PaintElement2
			LineAppearance2.Key = "Tuesday"
			LineAppearance2.LineStyle.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
			PaintElement4.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
			LineAppearance3.IconAppearance.PE = PaintElement4
			LineAppearance3.Key = "Wednesday"
			LineAppearance3.LineStyle.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
			LineAppearance3.Thickness = 5
			LineChartAppearance1.LineAppearances.Add(LineAppearance1)
			LineChartAppearance1.LineAppearances.Add(LineAppearance2)
			LineChartAppearance1.LineAppearances.Add(LineAppearance3)
			Me.ultraChart1.LineChart = LineChartAppearance1
			Me.ultraChart1.Name = "ultraChart1"
			Me.ultraChart1.Tooltips.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!)
			Me.ultraChart1.Tooltips.HighlightFillColor = System.Drawing.Color.DimGray
			Me.ultraChart1.Tooltips.HighlightOutlineColor = System.Drawing.Color.DarkGray
			'
			'ultraExpandableGroupBox1
			'
			resources.ApplyResources(Me.ultraExpandableGroupBox1, "ultraExpandableGroupBox1")
			Me.ultraExpandableGroupBox1.ContentPadding.Bottom = 5
			Me.ultraExpandableGroupBox1.ContentPadding.Left = 5
			Me.ultraExpandableGroupBox1.ContentPadding.Right = 5
			Me.ultraExpandableGroupBox1.ContentPadding.Top = 5
			Me.ultraExpandableGroupBox1.Controls.Add(Me.ultraExpandableGroupBoxPanel1)
			Me.ultraExpandableGroupBox1.ExpandedSize = New System.Drawing.Size(664, 96)
			Me.ultraExpandableGroupBox1.HeaderClickAction = Infragistics.Win.Misc.GroupBoxHeaderClickAction.ToggleExpansion
			Me.ultraExpandableGroupBox1.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.TopOutsideBorder
			Me.ultraExpandableGroupBox1.Name = "ultraExpandableGroupBox1"
			Me.ultraExpandableGroupBox1.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2007
			'
			'ultraExpandableGroupBoxPanel1
			'
			Me.ultraExpandableGroupBoxPanel1.Controls.Add(Me.ultraLabel1)
			resources.ApplyResources(Me.ultraExpandableGroupBoxPanel1, "ultraExpandableGroupBoxPanel1")
			Me.ultraExpandableGroupBoxPanel1.Name = "ultraExpandableGroupBoxPanel1"
			'
			'ultraLabel1
			'
			resources.ApplyResources(Me.ultraLabel1, "ultraLabel1")
			Me.ultraLabel1.Name = "ultraLabel1"
			'
			'ultraGroupBox1
			'
			resources.ApplyResources(Me.ultraGroupBox1, "ultraGroupBox1")
			Me.ultraGroupBox1.Controls.Add(Me.UltraTabControl1)
			Me.ultraGroupBox1.Name = "ultraGroupBox1"
			'
			'UltraTabControl1
			'
			Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage1)
			Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl1)
			Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl2)
			Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl3)
			resources.ApplyResources(Me.UltraTabControl1, "UltraTabControl1")
			Me.UltraTabControl1.Name = "UltraTabControl1"
			Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage1
			UltraTab1.Key = "Monday"
			UltraTab1.TabPage = Me.UltraTabPageControl1
			resources.ApplyResources(UltraTab1, "UltraTab1")
			UltraTab1.ForceApplyResources = ""
			UltraTab2.Key = "Tuesday"
			UltraTab2.TabPage = Me.UltraTabPageControl2
			resources.ApplyResources(UltraTab2, "UltraTab2")
			UltraTab2.ForceApplyResources = ""
			UltraTab3.Key = "Wednesday"
			UltraTab3.TabPage = Me.UltraTabPageControl3
			resources.ApplyResources(UltraTab3, "UltraTab3")
			UltraTab3.ForceApplyResources = ""
			Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3})
			'
			'UltraTabSharedControlsPage1
			'
			resources.ApplyResources(Me.UltraTabSharedControlsPage1, "UltraTabSharedControlsPage1")
			Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
			'
			'LineChartStyles
			'
			resources.ApplyResources(Me, "$this")
			Me.BackColor = System.Drawing.Color.White
			Me.Controls.Add(Me.ultraGroupBox1)
			Me.Controls.Add(Me.ultraExpandableGroupBox1)
			Me.Controls.Add(Me.ultraChart1)
			Me.Name = "LineChartStyles"
			Me.UltraTabPageControl1.ResumeLayout(False)
			Me.UltraTabPageControl1.PerformLayout()
			CType(Me.numThicknessMonday, System.ComponentModel.ISupportInitialize).EndInit()
			Me.UltraTabPageControl2.ResumeLayout(False)
			Me.UltraTabPageControl2.PerformLayout()
			CType(Me.numThicknessTuesday, System.ComponentModel.ISupportInitialize).EndInit()
			Me.UltraTabPageControl3.ResumeLayout(False)
			Me.UltraTabPageControl3.PerformLayout()
			CType(Me.numThicknessWednesday, System.ComponentModel.ISupportInitialize).EndInit()
			CType(Me.ultraChart1, System.ComponentModel.ISupportInitialize).EndInit()
			CType(Me.ultraExpandableGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
			Me.ultraExpandableGroupBox1.ResumeLayout(False)
			Me.ultraExpandableGroupBoxPanel1.ResumeLayout(False)
			CType(Me.ultraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
			Me.ultraGroupBox1.ResumeLayout(False)
			CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
			Me.UltraTabControl1.ResumeLayout(False)
			Me.ResumeLayout(False)

		End Sub

	End Class
End Namespace
