Namespace Radial
Partial Class RadialResponse
    Inherits System.Windows.Forms.Form

    Private ultraLabel1 As Infragistics.Win.Misc.UltraLabel
    Private ultraLabel2 As Infragistics.Win.Misc.UltraLabel
    Private WithEvents timer1 As System.Windows.Forms.Timer

    Private components As System.ComponentModel.IContainer
    Private WithEvents refreshRateEditor As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private ultraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Private panel1 As System.Windows.Forms.Panel
    Private ultraLabel3 As Infragistics.Win.Misc.UltraLabel
    Private panel3 As System.Windows.Forms.Panel
    Private WithEvents ultraNumericEditor1 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Private ultraLabel8 As Infragistics.Win.Misc.UltraLabel
    Private panel2 As System.Windows.Forms.Panel
    Private WithEvents responseTimeEditor As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private ultraLabel6 As Infragistics.Win.Misc.UltraLabel
    Private WithEvents responseEnabled As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Private ultraGauge1 As Infragistics.Win.UltraWinGauge.UltraGauge


    Private Sub InitializeComponent()

        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RadialResponse))
        Dim radialGauge1 As Infragistics.UltraGauge.Resources.RadialGauge = New Infragistics.UltraGauge.Resources.RadialGauge()
        Dim radialGradientBrushElement1 As Infragistics.UltraGauge.Resources.RadialGradientBrushElement = New Infragistics.UltraGauge.Resources.RadialGradientBrushElement()
        Dim radialGaugeScale1 As Infragistics.UltraGauge.Resources.RadialGaugeScale = New Infragistics.UltraGauge.Resources.RadialGaugeScale()
        Dim numericAxis1 As Infragistics.UltraGauge.Resources.NumericAxis = New Infragistics.UltraGauge.Resources.NumericAxis()
        Dim solidFillBrushElement1 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement()
        Dim solidFillBrushElement2 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement()
        Dim radialGaugeNeedle1 As Infragistics.UltraGauge.Resources.RadialGaugeNeedle = New Infragistics.UltraGauge.Resources.RadialGaugeNeedle()
        Dim radialGradientBrushElement2 As Infragistics.UltraGauge.Resources.RadialGradientBrushElement = New Infragistics.UltraGauge.Resources.RadialGradientBrushElement()
        Dim solidFillBrushElement3 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement()
        Dim simpleGradientBrushElement1 As Infragistics.UltraGauge.Resources.SimpleGradientBrushElement = New Infragistics.UltraGauge.Resources.SimpleGradientBrushElement()
        Dim valueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim valueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim valueListItem3 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim valueListItem4 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim valueListItem5 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim valueListItem6 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim valueListItem7 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim valueListItem8 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Me.ultraGauge1 = New Infragistics.Win.UltraWinGauge.UltraGauge()
        Me.ultraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.refreshRateEditor = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ultraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.responseEnabled = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.panel3 = New System.Windows.Forms.Panel()
        Me.ultraNumericEditor1 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.ultraLabel8 = New Infragistics.Win.Misc.UltraLabel()
        Me.panel2 = New System.Windows.Forms.Panel()
        Me.responseTimeEditor = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ultraLabel6 = New Infragistics.Win.Misc.UltraLabel()
        Me.panel1 = New System.Windows.Forms.Panel()
        Me.ultraLabel3 = New Infragistics.Win.Misc.UltraLabel()
        CType(Me.refreshRateEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraGroupBox1.SuspendLayout()
        CType(Me.responseEnabled, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panel3.SuspendLayout()
        CType(Me.ultraNumericEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panel2.SuspendLayout()
        CType(Me.responseTimeEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ultraGauge1
        '
        resources.ApplyResources(Me.ultraGauge1, "ultraGauge1")
        radialGradientBrushElement1.CenterColor = System.Drawing.Color.WhiteSmoke
        radialGradientBrushElement1.CenterPoint = CType(resources.GetObject("RadialGradientBrushElement1.CenterPoint"), System.Drawing.PointF)
        radialGradientBrushElement1.FocusScales = CType(resources.GetObject("RadialGradientBrushElement1.FocusScales"), System.Drawing.PointF)
        radialGradientBrushElement1.SurroundColor = System.Drawing.Color.MidnightBlue
        radialGauge1.Dial.BrushElements.Add(radialGradientBrushElement1)
        radialGauge1.Dial.StrokeElement.Color = System.Drawing.Color.Black
        numericAxis1.EndValue = 100
        numericAxis1.TickmarkInterval = 10
        radialGaugeScale1.Axes.Add(numericAxis1)
        radialGaugeScale1.EndAngle = 450
        solidFillBrushElement1.Color = System.Drawing.Color.White
        radialGaugeScale1.Labels.BrushElements.Add(solidFillBrushElement1)
        radialGaugeScale1.Labels.Font = New System.Drawing.Font("Arial", 40.0!)
        radialGaugeScale1.Labels.PreTerminal = 1
        solidFillBrushElement2.Color = System.Drawing.Color.Black
        radialGaugeScale1.Labels.Shadow.BrushElements.Add(solidFillBrushElement2)
        radialGaugeScale1.Labels.Shadow.Depth = 1
        radialGaugeScale1.Labels.SpanMaximum = 20
        radialGaugeNeedle1.AllowDrag = True
        radialGradientBrushElement2.CenterPoint = CType(resources.GetObject("RadialGradientBrushElement2.CenterPoint"), System.Drawing.PointF)
        radialGradientBrushElement2.FocusScales = CType(resources.GetObject("RadialGradientBrushElement2.FocusScales"), System.Drawing.PointF)
        radialGaugeNeedle1.Anchor.BrushElements.Add(radialGradientBrushElement2)
        radialGaugeNeedle1.Anchor.StrokeElement.Color = System.Drawing.Color.MidnightBlue
        radialGaugeNeedle1.BackAnchor.BrushElements.Add(solidFillBrushElement3)
        simpleGradientBrushElement1.EndColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer))
        simpleGradientBrushElement1.GradientStyle = Infragistics.UltraGauge.Resources.Gradient.ForwardDiagonal
        simpleGradientBrushElement1.StartColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(0, Byte), Integer))
        radialGaugeNeedle1.BrushElements.Add(simpleGradientBrushElement1)
        radialGaugeNeedle1.MidWidth = 15
        radialGaugeNeedle1.StrokeElement.Color = System.Drawing.Color.Black
        radialGaugeNeedle1.Value = 2.3R
        radialGaugeScale1.Markers.Add(radialGaugeNeedle1)
        radialGaugeScale1.StartAngle = 90
        radialGauge1.Scales.Add(radialGaugeScale1)
        Me.ultraGauge1.Gauges.Add(radialGauge1)
        Me.ultraGauge1.Name = "ultraGauge1"
        '
        'ultraLabel1
        '
        resources.ApplyResources(Me.ultraLabel1, "ultraLabel1")
        Me.ultraLabel1.Name = "ultraLabel1"
        '
        'ultraLabel2
        '
        resources.ApplyResources(Me.ultraLabel2, "ultraLabel2")
        Me.ultraLabel2.Name = "ultraLabel2"
        '
        'timer1
        '
        Me.timer1.Enabled = True
        '
        'refreshRateEditor
        '
        resources.ApplyResources(Me.refreshRateEditor, "refreshRateEditor")
        Me.refreshRateEditor.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        valueListItem1.DataValue = "ValueListItem0"
        resources.ApplyResources(valueListItem1, "valueListItem1")
        valueListItem1.ForceApplyResources = ""
        valueListItem2.DataValue = "ValueListItem1"
        resources.ApplyResources(valueListItem2, "valueListItem2")
        valueListItem2.ForceApplyResources = ""
        valueListItem3.DataValue = "ValueListItem2"
        resources.ApplyResources(valueListItem3, "valueListItem3")
        valueListItem3.ForceApplyResources = ""
        Me.refreshRateEditor.Items.AddRange(New Infragistics.Win.ValueListItem() {valueListItem1, valueListItem2, valueListItem3})
        Me.refreshRateEditor.Name = "refreshRateEditor"
        '
        'ultraGroupBox1
        '
        Me.ultraGroupBox1.Controls.Add(Me.responseEnabled)
        Me.ultraGroupBox1.Controls.Add(Me.panel3)
        Me.ultraGroupBox1.Controls.Add(Me.panel2)
        Me.ultraGroupBox1.Controls.Add(Me.panel1)
        resources.ApplyResources(Me.ultraGroupBox1, "ultraGroupBox1")
        Me.ultraGroupBox1.Name = "ultraGroupBox1"
        '
        'responseEnabled
        '
        Me.responseEnabled.Checked = True
        Me.responseEnabled.CheckState = System.Windows.Forms.CheckState.Checked
        resources.ApplyResources(Me.responseEnabled, "responseEnabled")
        Me.responseEnabled.Name = "responseEnabled"
        '
        'panel3
        '
        Me.panel3.Controls.Add(Me.ultraNumericEditor1)
        Me.panel3.Controls.Add(Me.ultraLabel8)
        resources.ApplyResources(Me.panel3, "panel3")
        Me.panel3.Name = "panel3"
        '
        'ultraNumericEditor1
        '
        resources.ApplyResources(Me.ultraNumericEditor1, "ultraNumericEditor1")
        Me.ultraNumericEditor1.Name = "ultraNumericEditor1"
        Me.ultraNumericEditor1.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        '
        'ultraLabel8
        '
        resources.ApplyResources(Me.ultraLabel8, "ultraLabel8")
        Me.ultraLabel8.Name = "ultraLabel8"
        '
        'panel2
        '
        Me.panel2.Controls.Add(Me.responseTimeEditor)
        Me.panel2.Controls.Add(Me.ultraLabel6)
        resources.ApplyResources(Me.panel2, "panel2")
        Me.panel2.Name = "panel2"
        '
        'responseTimeEditor
        '
        resources.ApplyResources(Me.responseTimeEditor, "responseTimeEditor")
        Me.responseTimeEditor.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        valueListItem4.DataValue = "ValueListItem2"
        resources.ApplyResources(valueListItem4, "valueListItem4")
        valueListItem4.ForceApplyResources = ""
        valueListItem5.DataValue = "ValueListItem3"
        resources.ApplyResources(valueListItem5, "valueListItem5")
        valueListItem5.ForceApplyResources = ""
        valueListItem6.DataValue = "ValueListItem0"
        resources.ApplyResources(valueListItem6, "valueListItem6")
        valueListItem6.ForceApplyResources = ""
        valueListItem7.DataValue = "ValueListItem1"
        resources.ApplyResources(valueListItem7, "valueListItem7")
        valueListItem7.ForceApplyResources = ""
        valueListItem8.DataValue = "ValueListItem4"
        resources.ApplyResources(valueListItem8, "valueListItem8")
        valueListItem8.ForceApplyResources = ""
        Me.responseTimeEditor.Items.AddRange(New Infragistics.Win.ValueListItem() {valueListItem4, valueListItem5, valueListItem6, valueListItem7, valueListItem8})
        Me.responseTimeEditor.Name = "responseTimeEditor"
        '
        'ultraLabel6
        '
        resources.ApplyResources(Me.ultraLabel6, "ultraLabel6")
        Me.ultraLabel6.Name = "ultraLabel6"
        '
        'panel1
        '
        Me.panel1.Controls.Add(Me.refreshRateEditor)
        Me.panel1.Controls.Add(Me.ultraLabel3)
        resources.ApplyResources(Me.panel1, "panel1")
        Me.panel1.Name = "panel1"
        '
        'ultraLabel3
        '
        resources.ApplyResources(Me.ultraLabel3, "ultraLabel3")
        Me.ultraLabel3.Name = "ultraLabel3"
        '
        'RadialResponse
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.ultraGauge1)
        Me.Controls.Add(Me.ultraGroupBox1)
        Me.Controls.Add(Me.ultraLabel2)
        Me.Controls.Add(Me.ultraLabel1)
        Me.Name = "RadialResponse"
        CType(Me.refreshRateEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraGroupBox1.ResumeLayout(False)
        CType(Me.responseEnabled, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panel3.ResumeLayout(False)
        Me.panel3.PerformLayout()
        CType(Me.ultraNumericEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panel2.ResumeLayout(False)
        Me.panel2.PerformLayout()
        CType(Me.responseTimeEditor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panel1.ResumeLayout(False)
        Me.panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
