Namespace Radial
Partial Class RadialRanges
	Inherits System.Windows.Forms.Form

	'Infragistics Control Dependency Order
	'Do not change the order of the following childs
	Private ultraLabel1 As Infragistics.Win.Misc.UltraLabel

	Private WithEvents rangePicker As Infragistics.Win.UltraWinEditors.UltraComboEditor
	Private panel1 As System.Windows.Forms.Panel
	Private WithEvents startValueEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
	Private ultraLabel2 As Infragistics.Win.Misc.UltraLabel
	Private panel2 As System.Windows.Forms.Panel
	Private WithEvents endValueEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
	Private ultraLabel3 As Infragistics.Win.Misc.UltraLabel
	Private panel3 As System.Windows.Forms.Panel
	Private WithEvents innerExtentStartEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
	Private ultraLabel4 As Infragistics.Win.Misc.UltraLabel
	Private panel4 As System.Windows.Forms.Panel
	Private WithEvents innerExtentEndEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
	Private ultraLabel5 As Infragistics.Win.Misc.UltraLabel
	Private panel5 As System.Windows.Forms.Panel
	Private WithEvents outerExtentEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
	Private ultraLabel6 As Infragistics.Win.Misc.UltraLabel
	Private ultraGauge1 As Infragistics.Win.UltraWinGauge.UltraGauge

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.
	Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RadialRanges))
        Dim RadialGauge1 As Infragistics.UltraGauge.Resources.RadialGauge = New Infragistics.UltraGauge.Resources.RadialGauge
        Dim RadialGradientBrushElement1 As Infragistics.UltraGauge.Resources.RadialGradientBrushElement = New Infragistics.UltraGauge.Resources.RadialGradientBrushElement
        Dim RadialGaugeScale As Infragistics.UltraGauge.Resources.RadialGaugeScale = New Infragistics.UltraGauge.Resources.RadialGaugeScale
        Dim NumericAxis As Infragistics.UltraGauge.Resources.NumericAxis = New Infragistics.UltraGauge.Resources.NumericAxis
        Dim SolidFillBrushElement1 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
        Dim SolidFillBrushElement2 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
        Dim RadialGaugeNeedle As Infragistics.UltraGauge.Resources.RadialGaugeNeedle = New Infragistics.UltraGauge.Resources.RadialGaugeNeedle
        Dim RadialGradientBrushElement2 As Infragistics.UltraGauge.Resources.RadialGradientBrushElement = New Infragistics.UltraGauge.Resources.RadialGradientBrushElement
        Dim SolidFillBrushElement3 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
        Dim SimpleGradientBrushElement As Infragistics.UltraGauge.Resources.SimpleGradientBrushElement = New Infragistics.UltraGauge.Resources.SimpleGradientBrushElement
        Dim RadialGaugeRange1 As Infragistics.UltraGauge.Resources.RadialGaugeRange = New Infragistics.UltraGauge.Resources.RadialGaugeRange
        Dim SolidFillBrushElement4 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
        Dim StrokeElement1 As Infragistics.UltraGauge.Resources.StrokeElement = New Infragistics.UltraGauge.Resources.StrokeElement
        Dim RadialGaugeRange2 As Infragistics.UltraGauge.Resources.RadialGaugeRange = New Infragistics.UltraGauge.Resources.RadialGaugeRange
        Dim SolidFillBrushElement5 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
        Dim StrokeElement2 As Infragistics.UltraGauge.Resources.StrokeElement = New Infragistics.UltraGauge.Resources.StrokeElement
        Dim RadialGaugeRange3 As Infragistics.UltraGauge.Resources.RadialGaugeRange = New Infragistics.UltraGauge.Resources.RadialGaugeRange
        Dim SolidFillBrushElement6 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
        Dim StrokeElement3 As Infragistics.UltraGauge.Resources.StrokeElement = New Infragistics.UltraGauge.Resources.StrokeElement
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem3 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Me.ultraGauge1 = New Infragistics.Win.UltraWinGauge.UltraGauge
        Me.ultraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.rangePicker = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.panel1 = New System.Windows.Forms.Panel
        Me.startValueEditor = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.ultraLabel2 = New Infragistics.Win.Misc.UltraLabel
        Me.panel2 = New System.Windows.Forms.Panel
        Me.endValueEditor = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.ultraLabel3 = New Infragistics.Win.Misc.UltraLabel
        Me.panel3 = New System.Windows.Forms.Panel
        Me.innerExtentStartEditor = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.ultraLabel4 = New Infragistics.Win.Misc.UltraLabel
        Me.panel4 = New System.Windows.Forms.Panel
        Me.innerExtentEndEditor = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.ultraLabel5 = New Infragistics.Win.Misc.UltraLabel
        Me.panel5 = New System.Windows.Forms.Panel
        Me.outerExtentEditor = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.ultraLabel6 = New Infragistics.Win.Misc.UltraLabel
        CType(Me.rangePicker, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panel1.SuspendLayout()
        CType(Me.startValueEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panel2.SuspendLayout()
        CType(Me.endValueEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panel3.SuspendLayout()
        CType(Me.innerExtentStartEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panel4.SuspendLayout()
        CType(Me.innerExtentEndEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panel5.SuspendLayout()
        CType(Me.outerExtentEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ultraGauge1
        '
        resources.ApplyResources(Me.ultraGauge1, "ultraGauge1")
        RadialGradientBrushElement1.CenterColor = System.Drawing.Color.WhiteSmoke
        RadialGradientBrushElement1.CenterPoint = CType(resources.GetObject("RadialGradientBrushElement1.CenterPoint"), System.Drawing.PointF)
        RadialGradientBrushElement1.FocusScales = CType(resources.GetObject("RadialGradientBrushElement1.FocusScales"), System.Drawing.PointF)
        RadialGradientBrushElement1.SurroundColor = System.Drawing.Color.LightSlateGray
        RadialGauge1.Dial.BrushElements.Add(RadialGradientBrushElement1)
        RadialGauge1.Dial.StrokeElement.Color = System.Drawing.Color.Black
        RadialGaugeScale.Axes.Add(NumericAxis)
        RadialGaugeScale.EndAngle = 450.0!
        SolidFillBrushElement1.Color = System.Drawing.Color.White
        RadialGaugeScale.Labels.BrushElements.Add(SolidFillBrushElement1)
        RadialGaugeScale.Labels.Font = New System.Drawing.Font("Arial", 40.0!)
        RadialGaugeScale.Labels.PreTerminal = 1.0!
        SolidFillBrushElement2.Color = System.Drawing.Color.Black
        RadialGaugeScale.Labels.Shadow.BrushElements.Add(SolidFillBrushElement2)
        RadialGaugeScale.Labels.Shadow.Depth = 1
        RadialGaugeScale.Labels.SpanMaximum = 20.0!
        RadialGradientBrushElement2.CenterPoint = CType(resources.GetObject("RadialGradientBrushElement2.CenterPoint"), System.Drawing.PointF)
        RadialGradientBrushElement2.FocusScales = CType(resources.GetObject("RadialGradientBrushElement2.FocusScales"), System.Drawing.PointF)
        RadialGaugeNeedle.Anchor.BrushElements.Add(RadialGradientBrushElement2)
        RadialGaugeNeedle.Anchor.StrokeElement.Color = System.Drawing.Color.MidnightBlue
        RadialGaugeNeedle.BackAnchor.BrushElements.Add(SolidFillBrushElement3)
        SimpleGradientBrushElement.EndColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer))
        SimpleGradientBrushElement.GradientStyle = Infragistics.UltraGauge.Resources.Gradient.ForwardDiagonal
        SimpleGradientBrushElement.StartColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(0, Byte), Integer))
        RadialGaugeNeedle.BrushElements.Add(SimpleGradientBrushElement)
        RadialGaugeNeedle.MidWidth = 15.0!
        RadialGaugeNeedle.StrokeElement.Color = System.Drawing.Color.Black
        RadialGaugeNeedle.Value = 2.3
        RadialGaugeScale.Markers.Add(RadialGaugeNeedle)
        SolidFillBrushElement4.Color = System.Drawing.Color.Green
        RadialGaugeRange1.BrushElements.Add(SolidFillBrushElement4)
        RadialGaugeRange1.EndValue = 7
        RadialGaugeRange1.InnerExtentStart = 90.0!
        RadialGaugeRange1.Key = "green"
        RadialGaugeRange1.OuterExtent = 90.0!
        RadialGaugeRange1.StartValue = 0
        StrokeElement1.Color = System.Drawing.Color.Black
        RadialGaugeRange1.StrokeElement = StrokeElement1
        SolidFillBrushElement5.Color = System.Drawing.Color.Orange
        RadialGaugeRange2.BrushElements.Add(SolidFillBrushElement5)
        RadialGaugeRange2.EndValue = 9
        RadialGaugeRange2.InnerExtentEnd = 60.0!
        RadialGaugeRange2.Key = "orange"
        RadialGaugeRange2.OuterExtent = 90.0!
        RadialGaugeRange2.StartValue = 7
        StrokeElement2.Color = System.Drawing.Color.Black
        RadialGaugeRange2.StrokeElement = StrokeElement2
        SolidFillBrushElement6.Color = System.Drawing.Color.Red
        RadialGaugeRange3.BrushElements.Add(SolidFillBrushElement6)
        RadialGaugeRange3.EndValue = 10
        RadialGaugeRange3.InnerExtentEnd = 50.0!
        RadialGaugeRange3.InnerExtentStart = 60.0!
        RadialGaugeRange3.Key = "red"
        RadialGaugeRange3.OuterExtent = 90.0!
        RadialGaugeRange3.StartValue = 9
        StrokeElement3.Color = System.Drawing.Color.Black
        RadialGaugeRange3.StrokeElement = StrokeElement3
        RadialGaugeScale.Ranges.Add(RadialGaugeRange1)
        RadialGaugeScale.Ranges.Add(RadialGaugeRange2)
        RadialGaugeScale.Ranges.Add(RadialGaugeRange3)
        RadialGaugeScale.StartAngle = 90.0!
        RadialGauge1.Scales.Add(RadialGaugeScale)
        Me.ultraGauge1.Gauges.Add(RadialGauge1)
        Me.ultraGauge1.Name = "ultraGauge1"
        '
        'ultraLabel1
        '
        resources.ApplyResources(Me.ultraLabel1, "ultraLabel1")
        Me.ultraLabel1.Name = "ultraLabel1"
        '
        'rangePicker
        '
        resources.ApplyResources(Me.rangePicker, "rangePicker")
        Me.rangePicker.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        ValueListItem1.DataValue = "ValueListItem0"
        resources.ApplyResources(ValueListItem1, "valueListItem1")
        ValueListItem1.ForceApplyResources = ""
        ValueListItem2.DataValue = "ValueListItem1"
        resources.ApplyResources(ValueListItem2, "valueListItem2")
        ValueListItem2.ForceApplyResources = ""
        ValueListItem3.DataValue = "ValueListItem2"
        resources.ApplyResources(ValueListItem3, "valueListItem3")
        ValueListItem3.ForceApplyResources = ""
        Me.rangePicker.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2, ValueListItem3})
        Me.rangePicker.Name = "rangePicker"
        '
        'panel1
        '
        Me.panel1.Controls.Add(Me.startValueEditor)
        Me.panel1.Controls.Add(Me.ultraLabel2)
        resources.ApplyResources(Me.panel1, "panel1")
        Me.panel1.Name = "panel1"
        '
        'startValueEditor
        '
        resources.ApplyResources(Me.startValueEditor, "startValueEditor")
        Me.startValueEditor.MaxValue = 10
        Me.startValueEditor.MinValue = 0
        Me.startValueEditor.Name = "startValueEditor"
        Me.startValueEditor.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.startValueEditor.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        '
        'ultraLabel2
        '
        resources.ApplyResources(Me.ultraLabel2, "ultraLabel2")
        Me.ultraLabel2.Name = "ultraLabel2"
        '
        'panel2
        '
        Me.panel2.Controls.Add(Me.endValueEditor)
        Me.panel2.Controls.Add(Me.ultraLabel3)
        resources.ApplyResources(Me.panel2, "panel2")
        Me.panel2.Name = "panel2"
        '
        'endValueEditor
        '
        resources.ApplyResources(Me.endValueEditor, "endValueEditor")
        Me.endValueEditor.MaxValue = 10
        Me.endValueEditor.MinValue = 0
        Me.endValueEditor.Name = "endValueEditor"
        Me.endValueEditor.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.endValueEditor.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        '
        'ultraLabel3
        '
        resources.ApplyResources(Me.ultraLabel3, "ultraLabel3")
        Me.ultraLabel3.Name = "ultraLabel3"
        '
        'panel3
        '
        Me.panel3.Controls.Add(Me.innerExtentStartEditor)
        Me.panel3.Controls.Add(Me.ultraLabel4)
        resources.ApplyResources(Me.panel3, "panel3")
        Me.panel3.Name = "panel3"
        '
        'innerExtentStartEditor
        '
        resources.ApplyResources(Me.innerExtentStartEditor, "innerExtentStartEditor")
        Me.innerExtentStartEditor.MaxValue = 100
        Me.innerExtentStartEditor.MinValue = 0
        Me.innerExtentStartEditor.Name = "innerExtentStartEditor"
        Me.innerExtentStartEditor.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.innerExtentStartEditor.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        '
        'ultraLabel4
        '
        resources.ApplyResources(Me.ultraLabel4, "ultraLabel4")
        Me.ultraLabel4.Name = "ultraLabel4"
        '
        'panel4
        '
        Me.panel4.Controls.Add(Me.innerExtentEndEditor)
        Me.panel4.Controls.Add(Me.ultraLabel5)
        resources.ApplyResources(Me.panel4, "panel4")
        Me.panel4.Name = "panel4"
        '
        'innerExtentEndEditor
        '
        resources.ApplyResources(Me.innerExtentEndEditor, "innerExtentEndEditor")
        Me.innerExtentEndEditor.MaxValue = 100
        Me.innerExtentEndEditor.MinValue = 0
        Me.innerExtentEndEditor.Name = "innerExtentEndEditor"
        Me.innerExtentEndEditor.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.innerExtentEndEditor.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        '
        'ultraLabel5
        '
        resources.ApplyResources(Me.ultraLabel5, "ultraLabel5")
        Me.ultraLabel5.Name = "ultraLabel5"
        '
        'panel5
        '
        Me.panel5.Controls.Add(Me.outerExtentEditor)
        Me.panel5.Controls.Add(Me.ultraLabel6)
        resources.ApplyResources(Me.panel5, "panel5")
        Me.panel5.Name = "panel5"
        '
        'outerExtentEditor
        '
        resources.ApplyResources(Me.outerExtentEditor, "outerExtentEditor")
        Me.outerExtentEditor.MaxValue = 100
        Me.outerExtentEditor.MinValue = 0
        Me.outerExtentEditor.Name = "outerExtentEditor"
        Me.outerExtentEditor.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.outerExtentEditor.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        '
        'ultraLabel6
        '
        resources.ApplyResources(Me.ultraLabel6, "ultraLabel6")
        Me.ultraLabel6.Name = "ultraLabel6"
        '
        'RadialRanges
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.ultraGauge1)
        Me.Controls.Add(Me.rangePicker)
        Me.Controls.Add(Me.panel1)
        Me.Controls.Add(Me.ultraLabel1)
        Me.Controls.Add(Me.panel2)
        Me.Controls.Add(Me.panel3)
        Me.Controls.Add(Me.panel4)
        Me.Controls.Add(Me.panel5)
        Me.Name = "RadialRanges"
        CType(Me.rangePicker, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panel1.ResumeLayout(False)
        Me.panel1.PerformLayout()
        CType(Me.startValueEditor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panel2.ResumeLayout(False)
        Me.panel2.PerformLayout()
        CType(Me.endValueEditor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panel3.ResumeLayout(False)
        Me.panel3.PerformLayout()
        CType(Me.innerExtentStartEditor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panel4.ResumeLayout(False)
        Me.panel4.PerformLayout()
        CType(Me.innerExtentEndEditor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panel5.ResumeLayout(False)
        Me.panel5.PerformLayout()
        CType(Me.outerExtentEditor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

	End Sub
End Class
End Namespace
