Namespace Radial
Partial Class RadialDialShape
    Inherits System.Windows.Forms.Form

    Private WithEvents cornerExtentEditor As System.Windows.Forms.TrackBar
    Private WithEvents innerExtentEditor As System.Windows.Forms.TrackBar
    Private WithEvents endAngleEditor As System.Windows.Forms.TrackBar
    Private WithEvents startAngleEditor As System.Windows.Forms.TrackBar
    Private WithEvents circularEditor As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Private WithEvents shapeEditor As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private WithEvents expansionEditor As System.Windows.Forms.TrackBar
    Private ultraLabel1 As Infragistics.Win.Misc.UltraLabel
    Private ultraLabel3 As Infragistics.Win.Misc.UltraLabel
    Private ultraLabel2 As Infragistics.Win.Misc.UltraLabel
    Private ultraLabel4 As Infragistics.Win.Misc.UltraLabel
    Private ultraLabel5 As Infragistics.Win.Misc.UltraLabel
    Private ultraLabel6 As Infragistics.Win.Misc.UltraLabel
    Private ultraLabel7 As Infragistics.Win.Misc.UltraLabel
    Private panel1 As System.Windows.Forms.Panel
    Private panel2 As System.Windows.Forms.Panel
    Private panel3 As System.Windows.Forms.Panel
    Private panel4 As System.Windows.Forms.Panel
    Private panel5 As System.Windows.Forms.Panel
    Private panel6 As System.Windows.Forms.Panel
    Private ultraGauge1 As Infragistics.Win.UltraWinGauge.UltraGauge

    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RadialDialShape))
        Dim RadialGauge1 As Infragistics.UltraGauge.Resources.RadialGauge = New Infragistics.UltraGauge.Resources.RadialGauge()
        Dim SimpleGradientBrushElement1 As Infragistics.UltraGauge.Resources.SimpleGradientBrushElement = New Infragistics.UltraGauge.Resources.SimpleGradientBrushElement()
        Dim RadialGaugeScale1 As Infragistics.UltraGauge.Resources.RadialGaugeScale = New Infragistics.UltraGauge.Resources.RadialGaugeScale()
        Dim NumericAxis1 As Infragistics.UltraGauge.Resources.NumericAxis = New Infragistics.UltraGauge.Resources.NumericAxis()
        Dim RadialGaugeNeedle1 As Infragistics.UltraGauge.Resources.RadialGaugeNeedle = New Infragistics.UltraGauge.Resources.RadialGaugeNeedle()
        Dim SolidFillBrushElement1 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement()
        Dim SimpleGradientBrushElement2 As Infragistics.UltraGauge.Resources.SimpleGradientBrushElement = New Infragistics.UltraGauge.Resources.SimpleGradientBrushElement()
        Dim valueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim valueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Me.ultraGauge1 = New Infragistics.Win.UltraWinGauge.UltraGauge()
        Me.ultraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.cornerExtentEditor = New System.Windows.Forms.TrackBar()
        Me.panel1 = New System.Windows.Forms.Panel()
        Me.ultraLabel3 = New Infragistics.Win.Misc.UltraLabel()
        Me.panel2 = New System.Windows.Forms.Panel()
        Me.innerExtentEditor = New System.Windows.Forms.TrackBar()
        Me.ultraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.panel3 = New System.Windows.Forms.Panel()
        Me.endAngleEditor = New System.Windows.Forms.TrackBar()
        Me.ultraLabel4 = New Infragistics.Win.Misc.UltraLabel()
        Me.panel4 = New System.Windows.Forms.Panel()
        Me.startAngleEditor = New System.Windows.Forms.TrackBar()
        Me.ultraLabel5 = New Infragistics.Win.Misc.UltraLabel()
        Me.circularEditor = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.panel5 = New System.Windows.Forms.Panel()
        Me.shapeEditor = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ultraLabel6 = New Infragistics.Win.Misc.UltraLabel()
        Me.panel6 = New System.Windows.Forms.Panel()
        Me.expansionEditor = New System.Windows.Forms.TrackBar()
        Me.ultraLabel7 = New Infragistics.Win.Misc.UltraLabel()
        CType(Me.cornerExtentEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panel1.SuspendLayout()
        Me.panel2.SuspendLayout()
        CType(Me.innerExtentEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panel3.SuspendLayout()
        CType(Me.endAngleEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panel4.SuspendLayout()
        CType(Me.startAngleEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.circularEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panel5.SuspendLayout()
        CType(Me.shapeEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panel6.SuspendLayout()
        CType(Me.expansionEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ultraGauge1
        '
        resources.ApplyResources(Me.ultraGauge1, "ultraGauge1")
        SimpleGradientBrushElement1.EndColor = System.Drawing.Color.DimGray
        SimpleGradientBrushElement1.StartColor = System.Drawing.Color.LightSteelBlue
        RadialGauge1.Dial.BrushElements.Add(SimpleGradientBrushElement1)
        RadialGauge1.Dial.StartAngle = 270.0R
        RadialGauge1.Dial.StrokeElement.Color = System.Drawing.Color.Black
        RadialGaugeScale1.Axes.Add(NumericAxis1)
        RadialGaugeScale1.EndAngle = 360.0R
        SolidFillBrushElement1.Color = System.Drawing.Color.Black
        RadialGaugeNeedle1.BackAnchor.BrushElements.Add(SolidFillBrushElement1)
        SimpleGradientBrushElement2.EndColor = System.Drawing.Color.Red
        SimpleGradientBrushElement2.StartColor = System.Drawing.Color.FromArgb(255, 192, 192)
        RadialGaugeNeedle1.BrushElements.Add(SimpleGradientBrushElement2)
        RadialGaugeNeedle1.StartExtent = -15.0R
        RadialGaugeNeedle1.StartWidth = 5.0R
        RadialGaugeNeedle1.StrokeElement.Color = System.Drawing.Color.Black
        RadialGaugeNeedle1.Value = 2.3R
        RadialGaugeScale1.Markers.Add(RadialGaugeNeedle1)
        RadialGaugeScale1.StartAngle = 270.0R
        RadialGauge1.Scales.Add(RadialGaugeScale1)
        Me.ultraGauge1.Gauges.Add(RadialGauge1)
        Me.ultraGauge1.Name = "ultraGauge1"
        '
        'ultraLabel1
        '
        resources.ApplyResources(Me.ultraLabel1, "ultraLabel1")
        Me.ultraLabel1.Name = "ultraLabel1"
        '
        'cornerExtentEditor
        '
        resources.ApplyResources(Me.cornerExtentEditor, "cornerExtentEditor")
        Me.cornerExtentEditor.Maximum = 100
        Me.cornerExtentEditor.Name = "cornerExtentEditor"
        Me.cornerExtentEditor.TickStyle = System.Windows.Forms.TickStyle.None
        Me.cornerExtentEditor.Value = 90
        '
        'panel1
        '
        Me.panel1.Controls.Add(Me.cornerExtentEditor)
        Me.panel1.Controls.Add(Me.ultraLabel3)
        resources.ApplyResources(Me.panel1, "panel1")
        Me.panel1.Name = "panel1"
        '
        'ultraLabel3
        '
        resources.ApplyResources(Me.ultraLabel3, "ultraLabel3")
        Me.ultraLabel3.Name = "ultraLabel3"
        '
        'panel2
        '
        Me.panel2.Controls.Add(Me.innerExtentEditor)
        Me.panel2.Controls.Add(Me.ultraLabel2)
        resources.ApplyResources(Me.panel2, "panel2")
        Me.panel2.Name = "panel2"
        '
        'innerExtentEditor
        '
        resources.ApplyResources(Me.innerExtentEditor, "innerExtentEditor")
        Me.innerExtentEditor.Maximum = 100
        Me.innerExtentEditor.Minimum = -100
        Me.innerExtentEditor.Name = "innerExtentEditor"
        Me.innerExtentEditor.TickStyle = System.Windows.Forms.TickStyle.None
        Me.innerExtentEditor.Value = -25
        '
        'ultraLabel2
        '
        resources.ApplyResources(Me.ultraLabel2, "ultraLabel2")
        Me.ultraLabel2.Name = "ultraLabel2"
        '
        'panel3
        '
        Me.panel3.Controls.Add(Me.endAngleEditor)
        Me.panel3.Controls.Add(Me.ultraLabel4)
        resources.ApplyResources(Me.panel3, "panel3")
        Me.panel3.Name = "panel3"
        '
        'endAngleEditor
        '
        resources.ApplyResources(Me.endAngleEditor, "endAngleEditor")
        Me.endAngleEditor.Maximum = 360
        Me.endAngleEditor.Name = "endAngleEditor"
        Me.endAngleEditor.TickStyle = System.Windows.Forms.TickStyle.None
        Me.endAngleEditor.Value = 360
        '
        'ultraLabel4
        '
        resources.ApplyResources(Me.ultraLabel4, "ultraLabel4")
        Me.ultraLabel4.Name = "ultraLabel4"
        '
        'panel4
        '
        Me.panel4.Controls.Add(Me.startAngleEditor)
        Me.panel4.Controls.Add(Me.ultraLabel5)
        resources.ApplyResources(Me.panel4, "panel4")
        Me.panel4.Name = "panel4"
        '
        'startAngleEditor
        '
        resources.ApplyResources(Me.startAngleEditor, "startAngleEditor")
        Me.startAngleEditor.Maximum = 360
        Me.startAngleEditor.Name = "startAngleEditor"
        Me.startAngleEditor.TickStyle = System.Windows.Forms.TickStyle.None
        Me.startAngleEditor.Value = 270
        '
        'ultraLabel5
        '
        resources.ApplyResources(Me.ultraLabel5, "ultraLabel5")
        Me.ultraLabel5.Name = "ultraLabel5"
        '
        'circularEditor
        '
        Me.circularEditor.Checked = True
        Me.circularEditor.CheckState = System.Windows.Forms.CheckState.Checked
        resources.ApplyResources(Me.circularEditor, "circularEditor")
        Me.circularEditor.Name = "circularEditor"
        '
        'panel5
        '
        Me.panel5.Controls.Add(Me.shapeEditor)
        Me.panel5.Controls.Add(Me.ultraLabel6)
        resources.ApplyResources(Me.panel5, "panel5")
        Me.panel5.Name = "panel5"
        '
        'shapeEditor
        '
        resources.ApplyResources(Me.shapeEditor, "shapeEditor")
        Me.shapeEditor.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        valueListItem1.DataValue = "ValueListItem0"
        resources.ApplyResources(valueListItem1, "valueListItem1")
        valueListItem1.ForceApplyResources = ""
        valueListItem2.DataValue = "ValueListItem1"
        resources.ApplyResources(valueListItem2, "valueListItem2")
        valueListItem2.ForceApplyResources = ""
        Me.shapeEditor.Items.AddRange(New Infragistics.Win.ValueListItem() {valueListItem1, valueListItem2})
        Me.shapeEditor.Name = "shapeEditor"
        '
        'ultraLabel6
        '
        resources.ApplyResources(Me.ultraLabel6, "ultraLabel6")
        Me.ultraLabel6.Name = "ultraLabel6"
        '
        'panel6
        '
        Me.panel6.Controls.Add(Me.expansionEditor)
        Me.panel6.Controls.Add(Me.ultraLabel7)
        resources.ApplyResources(Me.panel6, "panel6")
        Me.panel6.Name = "panel6"
        '
        'expansionEditor
        '
        resources.ApplyResources(Me.expansionEditor, "expansionEditor")
        Me.expansionEditor.Maximum = 100
        Me.expansionEditor.Name = "expansionEditor"
        Me.expansionEditor.TickStyle = System.Windows.Forms.TickStyle.None
        Me.expansionEditor.Value = 20
        '
        'ultraLabel7
        '
        resources.ApplyResources(Me.ultraLabel7, "ultraLabel7")
        Me.ultraLabel7.Name = "ultraLabel7"
        '
        'RadialDialShape
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.ultraGauge1)
        Me.Controls.Add(Me.panel4)
        Me.Controls.Add(Me.panel3)
        Me.Controls.Add(Me.panel2)
        Me.Controls.Add(Me.panel1)
        Me.Controls.Add(Me.ultraLabel1)
        Me.Controls.Add(Me.panel6)
        Me.Controls.Add(Me.panel5)
        Me.Controls.Add(Me.circularEditor)
        Me.Name = "RadialDialShape"
        CType(Me.cornerExtentEditor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panel1.ResumeLayout(False)
        Me.panel1.PerformLayout()
        Me.panel2.ResumeLayout(False)
        Me.panel2.PerformLayout()
        CType(Me.innerExtentEditor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panel3.ResumeLayout(False)
        Me.panel3.PerformLayout()
        CType(Me.endAngleEditor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panel4.ResumeLayout(False)
        Me.panel4.PerformLayout()
        CType(Me.startAngleEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.circularEditor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panel5.ResumeLayout(False)
        Me.panel5.PerformLayout()
        CType(Me.shapeEditor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panel6.ResumeLayout(False)
        Me.panel6.PerformLayout()
        CType(Me.expansionEditor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
    End Sub
End Class
End Namespace
