<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class RenderingControlForm
	''' <summary>
	''' Required designer variable.
	''' </summary>
	Private components As System.ComponentModel.IContainer = Nothing

	''' <summary>
	''' Clean up any resources being used.
	''' </summary>
	''' <param name="disposing">true if managed resources should be disposed; otherwise, false.</param>
	<System.Diagnostics.DebuggerNonUserCode()>
	Protected Overrides Sub Dispose(disposing As Boolean)
		Try
			If disposing AndAlso (Not components Is Nothing) Then
				components.Dispose()
			End If
		Finally
			MyBase.Dispose(disposing)
		End Try
	End Sub

	#Region "Component Designer generated code"

	''' <summary>
	''' Required method for Designer support - do not modify
	''' the contents of this method with the code editor.
	''' </summary>
	<System.Diagnostics.DebuggerStepThrough()>
	Private Sub InitializeComponent()
Me.components = New System.ComponentModel.Container()
Dim Band1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RenderingControlForm))
Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Day")
Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Temperature")
Dim UltraDataColumn1 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Day")
Dim UltraDataColumn2 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Temperature")
Dim LinearGauge1 As Infragistics.UltraGauge.Resources.LinearGauge = New Infragistics.UltraGauge.Resources.LinearGauge()
Dim MultiStopLinearGradientBrushElement1 As Infragistics.UltraGauge.Resources.MultiStopLinearGradientBrushElement = New Infragistics.UltraGauge.Resources.MultiStopLinearGradientBrushElement()
Dim ColorStop1 As Infragistics.UltraGauge.Resources.ColorStop = New Infragistics.UltraGauge.Resources.ColorStop()
Dim ColorStop2 As Infragistics.UltraGauge.Resources.ColorStop = New Infragistics.UltraGauge.Resources.ColorStop()
Dim ColorStop3 As Infragistics.UltraGauge.Resources.ColorStop = New Infragistics.UltraGauge.Resources.ColorStop()
Dim LinearGaugeScale1 As Infragistics.UltraGauge.Resources.LinearGaugeScale = New Infragistics.UltraGauge.Resources.LinearGaugeScale()
Dim NumericAxis1 As Infragistics.UltraGauge.Resources.NumericAxis = New Infragistics.UltraGauge.Resources.NumericAxis()
Dim SolidFillBrushElement1 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement()
Dim SolidFillBrushElement2 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement()
Dim SolidFillBrushElement3 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement()
Dim LinearGaugeBarMarker1 As Infragistics.UltraGauge.Resources.LinearGaugeBarMarker = New Infragistics.UltraGauge.Resources.LinearGaugeBarMarker()
Dim SimpleGradientBrushElement1 As Infragistics.UltraGauge.Resources.SimpleGradientBrushElement = New Infragistics.UltraGauge.Resources.SimpleGradientBrushElement()
Dim LinearGaugeScale2 As Infragistics.UltraGauge.Resources.LinearGaugeScale = New Infragistics.UltraGauge.Resources.LinearGaugeScale()
Dim SimpleGradientBrushElement2 As Infragistics.UltraGauge.Resources.SimpleGradientBrushElement = New Infragistics.UltraGauge.Resources.SimpleGradientBrushElement()
Dim StrokeElement1 As Infragistics.UltraGauge.Resources.StrokeElement = New Infragistics.UltraGauge.Resources.StrokeElement()
Dim SolidFillBrushElement4 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement()
Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
Me.ultraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
Me.ultraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid()
Me.ultraDataSource1 = New Infragistics.Win.UltraWinDataSource.UltraDataSource(Me.components)
Me.ultraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
Me.ultraGauge1 = New Infragistics.Win.UltraWinGauge.UltraGauge()
Me.ultraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
Me.ultraTabControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
Me.ultraTabPageControl1.SuspendLayout()
CType(Me.ultraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.ultraDataSource1, System.ComponentModel.ISupportInitialize).BeginInit()
Me.ultraTabPageControl2.SuspendLayout()
CType(Me.ultraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
Me.ultraTabControl1.SuspendLayout()
Me.SuspendLayout()
'
'ultraTabPageControl1
'
Me.ultraTabPageControl1.Controls.Add(Me.ultraGrid1)
resources.ApplyResources(Me.ultraTabPageControl1, "ultraTabPageControl1")
Me.ultraTabPageControl1.Name = "ultraTabPageControl1"
'
'ultraGrid1
'
Me.ultraGrid1.DataSource = Me.ultraDataSource1
UltraGridColumn1.Header.VisiblePosition = 0
UltraGridColumn2.Header.VisiblePosition = 1
Band1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2})
Me.ultraGrid1.DisplayLayout.BandsSerializer.Add(Band1)
resources.ApplyResources(Me.ultraGrid1, "ultraGrid1")
Me.ultraGrid1.Name = "ultraGrid1"
'
'ultraDataSource1
'
UltraDataColumn2.DataType = GetType(Integer)
Me.ultraDataSource1.Band.Columns.AddRange(New Object() {UltraDataColumn1, UltraDataColumn2})
Me.ultraDataSource1.Rows.AddRange(New Object() {New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"Day", "Sunday", "Temperature", 68}), New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"Day", "Monday", "Temperature", 64}), New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"Day", "Tuesday", "Temperature", 52}), New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"Day", "Wed", "Temperature", 57}), New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"Day", "Thursday", "Temperature", 70}), New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"Day", "Friday", "Temperature", 76}), New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"Day", "Sat", "Temperature", 80})})
'
'ultraTabPageControl2
'
Me.ultraTabPageControl2.Controls.Add(Me.ultraGauge1)
resources.ApplyResources(Me.ultraTabPageControl2, "ultraTabPageControl2")
Me.ultraTabPageControl2.Name = "ultraTabPageControl2"
'
'ultraGauge1
'
Me.ultraGauge1.BackColor = System.Drawing.Color.Transparent
MultiStopLinearGradientBrushElement1.Angle = 90!
ColorStop1.Color = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
ColorStop2.Color = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
ColorStop2.Stop = 0.6791444!
ColorStop3.Color = System.Drawing.Color.White
ColorStop3.Stop = 1!
MultiStopLinearGradientBrushElement1.ColorStops.Add(ColorStop1)
MultiStopLinearGradientBrushElement1.ColorStops.Add(ColorStop2)
MultiStopLinearGradientBrushElement1.ColorStops.Add(ColorStop3)
LinearGauge1.BrushElements.Add(MultiStopLinearGradientBrushElement1)
LinearGauge1.CornerExtent = 10R
LinearGauge1.Margin = New Infragistics.UltraGauge.Resources.Margin(2R, 10R, 2R, 10R, CType(0, Infragistics.UltraGauge.Resources.Measure))
NumericAxis1.EndValue = 100R
NumericAxis1.TickmarkInterval = 20R
LinearGaugeScale1.Axes.Add(NumericAxis1)
LinearGaugeScale1.EndExtent = 90R
SolidFillBrushElement1.Color = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
LinearGaugeScale1.Labels.BrushElements.Add(SolidFillBrushElement1)
LinearGaugeScale1.Labels.Extent = 25R
LinearGaugeScale1.Labels.Font = New System.Drawing.Font("Segoe UI", 10.0!)
LinearGaugeScale1.Labels.Shadow.BrushElements.Add(SolidFillBrushElement2)
LinearGaugeScale1.Labels.Shadow.Depth = 2
LinearGaugeScale1.Labels.ZPosition = CType(0, Infragistics.UltraGauge.Resources.LinearTickmarkZPosition)
SolidFillBrushElement3.Color = System.Drawing.Color.White
LinearGaugeScale1.MajorTickmarks.BrushElements.Add(SolidFillBrushElement3)
LinearGaugeScale1.MajorTickmarks.EndExtent = 60R
LinearGaugeScale1.MajorTickmarks.EndWidth = 2
LinearGaugeScale1.MajorTickmarks.StartExtent = 40R
LinearGaugeScale1.MajorTickmarks.StartWidth = 2
LinearGaugeScale1.MajorTickmarks.StrokeElement.Color = System.Drawing.Color.Gray
SimpleGradientBrushElement1.EndColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(178, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(34, Byte), Integer))
SimpleGradientBrushElement1.GradientStyle = CType(1, Infragistics.UltraGauge.Resources.Gradient)
SimpleGradientBrushElement1.StartColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
LinearGaugeBarMarker1.BrushElements.Add(SimpleGradientBrushElement1)
LinearGaugeBarMarker1.BulbSpan = 35R
LinearGaugeBarMarker1.SegmentSpan = 1R
LinearGaugeBarMarker1.StartExtent = -13R
LinearGaugeBarMarker1.Value = 58
LinearGaugeScale1.Markers.Add(LinearGaugeBarMarker1)
LinearGaugeScale1.MinorTickmarks.EndExtent = 55R
LinearGaugeScale1.MinorTickmarks.Frequency = 0.2R
LinearGaugeScale1.MinorTickmarks.StartExtent = 45R
LinearGaugeScale1.MinorTickmarks.StrokeElement.Color = System.Drawing.Color.Gray
LinearGaugeScale1.StartExtent = 25R
SimpleGradientBrushElement2.EndColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
SimpleGradientBrushElement2.StartColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
LinearGaugeScale2.BrushElements.Add(SimpleGradientBrushElement2)
LinearGaugeScale2.EndExtent = 98R
LinearGaugeScale2.InnerExtent = 50R
LinearGaugeScale2.OuterExtent = 95R
LinearGaugeScale2.StartExtent = 2R
LinearGauge1.Scales.Add(LinearGaugeScale1)
LinearGauge1.Scales.Add(LinearGaugeScale2)
SolidFillBrushElement4.Color = System.Drawing.Color.Silver
StrokeElement1.BrushElements.Add(SolidFillBrushElement4)
LinearGauge1.StrokeElement = StrokeElement1
Me.ultraGauge1.Gauges.Add(LinearGauge1)
resources.ApplyResources(Me.ultraGauge1, "ultraGauge1")
Me.ultraGauge1.Name = "ultraGauge1"
'
'ultraTabSharedControlsPage1
'
resources.ApplyResources(Me.ultraTabSharedControlsPage1, "ultraTabSharedControlsPage1")
Me.ultraTabSharedControlsPage1.Name = "ultraTabSharedControlsPage1"
'
'ultraTabControl1
'
Me.ultraTabControl1.Controls.Add(Me.ultraTabSharedControlsPage1)
Me.ultraTabControl1.Controls.Add(Me.ultraTabPageControl1)
Me.ultraTabControl1.Controls.Add(Me.ultraTabPageControl2)
resources.ApplyResources(Me.ultraTabControl1, "ultraTabControl1")
Me.ultraTabControl1.Name = "ultraTabControl1"
Me.ultraTabControl1.SharedControlsPage = Me.ultraTabSharedControlsPage1
Me.ultraTabControl1.Style = CType(8, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
UltraTab1.TabPage = Me.ultraTabPageControl1
resources.ApplyResources(UltraTab1, "ultraTab1")
UltraTab1.ForceApplyResources = ""
UltraTab2.TabPage = Me.ultraTabPageControl2
resources.ApplyResources(UltraTab2, "ultraTab2")
UltraTab2.ForceApplyResources = ""
Me.ultraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2})
'
'RenderingControlForm
'
resources.ApplyResources(Me, "$this")
Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
Me.Controls.Add(Me.ultraTabControl1)
Me.Name = "RenderingControlForm"
Me.ultraTabPageControl1.ResumeLayout(False)
CType(Me.ultraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.ultraDataSource1, System.ComponentModel.ISupportInitialize).EndInit()
Me.ultraTabPageControl2.ResumeLayout(False)
CType(Me.ultraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
Me.ultraTabControl1.ResumeLayout(False)
Me.ResumeLayout(False)

	End Sub
	Private WithEvents ultraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
	Private WithEvents ultraTabControl1 As Infragistics.Win.UltraWinTabControl.UltraTabControl
	Private WithEvents ultraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
	Private WithEvents ultraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
	Private WithEvents ultraDataSource1 As Infragistics.Win.UltraWinDataSource.UltraDataSource
	Private WithEvents ultraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
	Private WithEvents ultraGauge1 As Infragistics.Win.UltraWinGauge.UltraGauge

#End Region
End Class
