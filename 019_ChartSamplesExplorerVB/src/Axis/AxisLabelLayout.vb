' Sets up four charts on the BarColumnData set, each driven by five editors (three behavior
' combos, two extent editors) that change axis label layout at run time. On load, each
' InitalizeChart method binds one chart, fills its combos with every AxisLabelLayoutBehaviors
' value, seeds the editors from a chart's current settings, and appends custom behaviors from
' GetCustomLayoutBehaviors to that chart's label layout collections. Four ValueChanged handlers
' compare sender to route each edit to one axis property. Editors and charts pair as chart1_ with
' ultraChart1, chart2_ with ultraChart3, chart3_ with ultraChart4 and chart4_ with ultraChart2, in
' both seeding and handlers.
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Imports Infragistics.UltraChart.Shared.Styles
Imports Infragistics.UltraChart.Resources.Appearance

Namespace Axis
Partial Public Class AxisLabelLayout
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' InitializeComponent creates the charts and editors that the Load and ValueChanged handlers
	''' reference, so it must run before either can fire.
	''' </summary>
	Public Sub New()
		'
		'Required for Windows Form Designer support
		'
		InitializeComponent()
	End Sub

#Region "Initialize Data"
	''' <summary>
	''' Runs the initializers in this order, so InitalizeChart2 and InitalizeChart3 read ultraChart3
	''' and ultraChart4 before those charts are bound or extended, while InitalizeChart4 reads
	''' ultraChart2 after InitalizeChart2 has finished with it.
	''' </summary>
	Private Sub AxisLabelLayout_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

		InitalizeChart1()
		InitalizeChart2()
		InitalizeChart3()
        InitalizeChart4()
    End Sub


	''' <summary>
	''' Shared handler for the five chart1_ editors; each branch returns after its update, so one
	''' event changes at most one property. The combo branches convert the selected item's
	''' DataValue, which holds the enum value added during initialization, to Integer, and expect an
	''' item to be selected because SelectedItem is used without a check.
	''' </summary>
	Private Sub chart1editors_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chart1_axisXLabelsLayoutBehavior.ValueChanged, chart1_axisXSeriesLabelsLayoutBehavior.ValueChanged, chart1_axisYLabelsLayoutBehavior.ValueChanged, chart1_axisYExtent.ValueChanged, chart1_axisXExtent.ValueChanged
		If (sender Is chart1_axisXLabelsLayoutBehavior) Then
			ultraChart1.Axis.X.Labels.Layout.Behavior = CInt(chart1_axisXLabelsLayoutBehavior.SelectedItem.DataValue)
			Return
		End If

		If (sender Is chart1_axisXSeriesLabelsLayoutBehavior) Then
			ultraChart1.Axis.X.Labels.SeriesLabels.Layout.Behavior = CInt(chart1_axisXSeriesLabelsLayoutBehavior.SelectedItem.DataValue)
			Return
		End If

		If (sender Is chart1_axisYLabelsLayoutBehavior) Then
			ultraChart1.Axis.Y.Labels.Layout.Behavior = CInt(chart1_axisYLabelsLayoutBehavior.SelectedItem.DataValue)
			Return
		End If

		If (sender Is chart1_axisXExtent) Then
			' Extent is copied straight from the numeric editor, so any range limit comes only
			' from that editor's own settings.
			ultraChart1.Axis.X.Extent = chart1_axisXExtent.Value
			Return
		End If

		If (sender Is chart1_axisYExtent) Then
			ultraChart1.Axis.Y.Extent = chart1_axisYExtent.Value
			Return
		End If
    End Sub

    ''' <summary>
    ''' These chart4_ editors update ultraChart2, the same chart InitalizeChart4 reads to seed them.
    ''' </summary>
    Private Sub chart2editors_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chart4_axisXLabelsLayoutBehavior.ValueChanged, chart4_axisXSeriesLabelsLayoutBehavior.ValueChanged, chart4_axisYLabelsLayoutBehavior.ValueChanged, chart4_axisYExtent.ValueChanged, chart4_axisXExtent.ValueChanged
        If (sender Is chart4_axisXLabelsLayoutBehavior) Then
            ultraChart2.Axis.X.Labels.Layout.Behavior = CInt(chart4_axisXLabelsLayoutBehavior.SelectedItem.DataValue)
            Return
        End If

        If (sender Is chart4_axisXSeriesLabelsLayoutBehavior) Then
            ultraChart2.Axis.X.Labels.SeriesLabels.Layout.Behavior = CInt(chart4_axisXSeriesLabelsLayoutBehavior.SelectedItem.DataValue)
            Return
        End If

        If (sender Is chart4_axisYLabelsLayoutBehavior) Then
            ultraChart2.Axis.Y.Labels.Layout.Behavior = CInt(chart4_axisYLabelsLayoutBehavior.SelectedItem.DataValue)
            Return
        End If

        If (sender Is chart4_axisXExtent) Then
            ultraChart2.Axis.X.Extent = chart4_axisXExtent.Value
            Return
        End If

        If (sender Is chart4_axisYExtent) Then
            ultraChart2.Axis.Y.Extent = chart4_axisYExtent.Value
            Return
        End If
    End Sub

    ''' <summary>
    ''' The chart2_ editors update ultraChart3, the chart whose values InitalizeChart2 loads into
    ''' them.
    ''' </summary>
    Private Sub chart3editors_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chart2_axisXLabelsLayoutBehavior.ValueChanged, chart2_axisXSeriesLabelsLayoutBehavior.ValueChanged, chart2_axisYLabelsLayoutBehavior.ValueChanged, chart2_axisYExtent.ValueChanged, chart2_axisXExtent.ValueChanged
		If (sender Is chart2_axisXLabelsLayoutBehavior) Then
            ultraChart3.Axis.X.Labels.Layout.Behavior = CInt(chart2_axisXLabelsLayoutBehavior.SelectedItem.DataValue)
			Return
		End If

		If (sender Is chart2_axisXSeriesLabelsLayoutBehavior) Then
            ultraChart3.Axis.X.Labels.SeriesLabels.Layout.Behavior = CInt(chart2_axisXSeriesLabelsLayoutBehavior.SelectedItem.DataValue)
			Return
		End If

		If (sender Is chart2_axisYLabelsLayoutBehavior) Then
            ultraChart3.Axis.Y.Labels.Layout.Behavior = CInt(chart2_axisYLabelsLayoutBehavior.SelectedItem.DataValue)
			Return
		End If

		If (sender Is chart2_axisXExtent) Then
            ultraChart3.Axis.X.Extent = chart2_axisXExtent.Value
			Return
		End If

		If (sender Is chart2_axisYExtent) Then
            ultraChart3.Axis.Y.Extent = chart2_axisYExtent.Value
			Return
		End If
    End Sub

    ''' <summary>
    ''' The chart3_ editors update ultraChart4, matching the pairing InitalizeChart3 uses when
    ''' seeding them.
    ''' </summary>
    Private Sub chart4editors_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chart3_axisXLabelsLayoutBehavior.ValueChanged, chart3_axisXSeriesLabelsLayoutBehavior.ValueChanged, chart3_axisYLabelsLayoutBehavior.ValueChanged, chart3_axisYExtent.ValueChanged, chart3_axisXExtent.ValueChanged
        If (sender Is chart3_axisXLabelsLayoutBehavior) Then
            ultraChart4.Axis.X.Labels.Layout.Behavior = CInt(chart3_axisXLabelsLayoutBehavior.SelectedItem.DataValue)
            Return
        End If

        If (sender Is chart3_axisXSeriesLabelsLayoutBehavior) Then
            ultraChart4.Axis.X.Labels.SeriesLabels.Layout.Behavior = CInt(chart3_axisXSeriesLabelsLayoutBehavior.SelectedItem.DataValue)
            Return
        End If

        If (sender Is chart3_axisYLabelsLayoutBehavior) Then
            ultraChart4.Axis.Y.Labels.Layout.Behavior = CInt(chart3_axisYLabelsLayoutBehavior.SelectedItem.DataValue)
            Return
        End If

        If (sender Is chart3_axisXExtent) Then
            ultraChart4.Axis.X.Extent = chart3_axisXExtent.Value
            Return
        End If

        If (sender Is chart3_axisYExtent) Then
            ultraChart4.Axis.Y.Extent = chart3_axisYExtent.Value
            Return
        End If
    End Sub

	''' <summary>
	''' Binds and prepares ultraChart1; each InitalizeChart method repeats these steps: bind, set
	''' background, fill and seed combos and extents, then append custom behaviors.
	''' </summary>
	Private Sub InitalizeChart1()
		'bind to model
        ultraChart1.Data.DataSource = ChartSamplesExplorerVB.Config.ChartDataSet.BarColumnData
		' DataBind runs after DataSource is assigned so the chart loads the rows now rather than
		' waiting.
		ultraChart1.Data.DataBind()

        ' Image.FromFile throws when the file is not found under Config.ImagePath, which ends this
        ' method and skips the initializers Load would call after it.
        ultraChart1.BackgroundImage = Image.FromFile(Config.ImagePath + "/chart_gray_bg.jpg")

		'Populate comboboxes with AxisLabelLayout behavior types
        For Each behavior As AxisLabelLayoutBehaviors In [Enum].GetValues(GetType(AxisLabelLayoutBehaviors))
			'Add behavior values to comboboxes
			chart1_axisXLabelsLayoutBehavior.Items.Add(behavior)
			chart1_axisXSeriesLabelsLayoutBehavior.Items.Add(behavior)
			chart1_axisYLabelsLayoutBehavior.Items.Add(behavior)
        Next

		'Select the values used by chart
		chart1_axisXLabelsLayoutBehavior.SelectedIndex = chart1_axisXLabelsLayoutBehavior.FindString(ultraChart1.Axis.X.Labels.Layout.Behavior.ToString())
		' FindString returns the first item whose text starts with the behavior name, ignoring
		' case, or -1 when none matches, which leaves the combo with no selection; the match works
		' because the combos display the enum names.
		chart1_axisXSeriesLabelsLayoutBehavior.SelectedIndex = chart1_axisXSeriesLabelsLayoutBehavior.FindString(ultraChart1.Axis.X.Labels.SeriesLabels.Layout.Behavior.ToString())
		chart1_axisYLabelsLayoutBehavior.SelectedIndex = chart1_axisYLabelsLayoutBehavior.FindString(ultraChart1.Axis.Y.Labels.Layout.Behavior.ToString())

		' Extents are read back so the numeric editors start from the chart's current values.
		chart1_axisXExtent.Value = ultraChart1.Axis.X.Extent
		chart1_axisYExtent.Value = ultraChart1.Axis.Y.Extent

		'Add custom behaviors to axis labels behavior list
		ultraChart1.Axis.X.Labels.Layout.BehaviorCollection.AddRange(GetCustomLayoutBehaviors())
		' Each AddRange gets its own call to GetCustomLayoutBehaviors, so the three collections
		' never share behavior objects.
		ultraChart1.Axis.X.Labels.SeriesLabels.Layout.BehaviorCollection.AddRange(GetCustomLayoutBehaviors())
		ultraChart1.Axis.Y.Labels.Layout.BehaviorCollection.AddRange(GetCustomLayoutBehaviors())
	End Sub

	''' <summary>
	''' Binds and extends ultraChart2, but fills and seeds the chart2_ editors from ultraChart3, the
	''' chart their handler writes to.
	''' </summary>
	Private Sub InitalizeChart2()
		'bind to model
        ultraChart2.Data.DataSource = ChartSamplesExplorerVB.Config.ChartDataSet.BarColumnData
		ultraChart2.Data.DataBind()

        ultraChart2.BackgroundImage = Image.FromFile(Config.ImagePath + "/chart_gray_bg.jpg")

		'Populate comboboxes with AxisLabelLayout behavior types
        For Each behavior As AxisLabelLayoutBehaviors In [Enum].GetValues(GetType(AxisLabelLayoutBehaviors))
			'Add behavior values to comboboxes
            chart2_axisXLabelsLayoutBehavior.Items.Add(behavior)
            chart2_axisXSeriesLabelsLayoutBehavior.Items.Add(behavior)
            chart2_axisYLabelsLayoutBehavior.Items.Add(behavior)
        Next

		'Select the values used by chart
        chart2_axisXLabelsLayoutBehavior.SelectedIndex = chart2_axisXLabelsLayoutBehavior.FindString(ultraChart3.Axis.X.Labels.Layout.Behavior.ToString())
        chart2_axisXSeriesLabelsLayoutBehavior.SelectedIndex = chart2_axisXSeriesLabelsLayoutBehavior.FindString(ultraChart3.Axis.X.Labels.SeriesLabels.Layout.Behavior.ToString())
        chart2_axisYLabelsLayoutBehavior.SelectedIndex = chart2_axisYLabelsLayoutBehavior.FindString(ultraChart3.Axis.Y.Labels.Layout.Behavior.ToString())

        ' ultraChart3 is read here before InitalizeChart3 binds it or adds its custom behaviors,
        ' since that method runs later in Load.
        chart2_axisXExtent.Value = ultraChart3.Axis.X.Extent
        chart2_axisYExtent.Value = ultraChart3.Axis.Y.Extent

		'Add custom behaviors to axis labels behavior list
        ultraChart2.Axis.X.Labels.Layout.BehaviorCollection.AddRange(GetCustomLayoutBehaviors())
        ultraChart2.Axis.X.Labels.SeriesLabels.Layout.BehaviorCollection.AddRange(GetCustomLayoutBehaviors())
        ultraChart2.Axis.Y.Labels.Layout.BehaviorCollection.AddRange(GetCustomLayoutBehaviors())
	End Sub

	''' <summary>
	''' Binds ultraChart3 and seeds the chart3_ editors from ultraChart4, which is not yet
	''' initialized at this point.
	''' </summary>
	Private Sub InitalizeChart3()
		'bind to model
        ultraChart3.Data.DataSource = ChartSamplesExplorerVB.Config.ChartDataSet.BarColumnData
		ultraChart3.Data.DataBind()

        ultraChart3.BackgroundImage = Image.FromFile(Config.ImagePath + "/chart_gray_bg.jpg")

		'Populate comboboxes with AxisLabelLayout behavior types
        For Each behavior As AxisLabelLayoutBehaviors In [Enum].GetValues(GetType(AxisLabelLayoutBehaviors))
			'Add behavior values to comboboxes
			chart3_axisXLabelsLayoutBehavior.Items.Add(behavior)
			chart3_axisXSeriesLabelsLayoutBehavior.Items.Add(behavior)
			chart3_axisYLabelsLayoutBehavior.Items.Add(behavior)
        Next

		'Select the values used by chart
		chart3_axisXLabelsLayoutBehavior.SelectedIndex = chart3_axisXLabelsLayoutBehavior.FindString(ultraChart4.Axis.X.Labels.Layout.Behavior.ToString())
		chart3_axisXSeriesLabelsLayoutBehavior.SelectedIndex = chart3_axisXSeriesLabelsLayoutBehavior.FindString(ultraChart4.Axis.X.Labels.SeriesLabels.Layout.Behavior.ToString())
		chart3_axisYLabelsLayoutBehavior.SelectedIndex = chart3_axisYLabelsLayoutBehavior.FindString(ultraChart4.Axis.Y.Labels.Layout.Behavior.ToString())

		chart3_axisXExtent.Value = ultraChart4.Axis.X.Extent
		chart3_axisYExtent.Value = ultraChart4.Axis.Y.Extent

		'Add custom behaviors to axis labels behavior list
		ultraChart3.Axis.X.Labels.Layout.BehaviorCollection.AddRange(GetCustomLayoutBehaviors())
		ultraChart3.Axis.X.Labels.SeriesLabels.Layout.BehaviorCollection.AddRange(GetCustomLayoutBehaviors())
		ultraChart3.Axis.Y.Labels.Layout.BehaviorCollection.AddRange(GetCustomLayoutBehaviors())
    End Sub

    ''' <summary>
    ''' Runs last, so ultraChart2, whose settings seed the chart4_ editors, has already been bound
    ''' and extended by InitalizeChart2.
    ''' </summary>
    Private Sub InitalizeChart4()
        'bind to model
        ultraChart4.Data.DataSource = ChartSamplesExplorerVB.Config.ChartDataSet.BarColumnData
        ultraChart4.Data.DataBind()

        ultraChart4.BackgroundImage = Image.FromFile(Config.ImagePath + "/chart_gray_bg.jpg")

        'Populate comboboxes with AxisLabelLayout behavior types
        For Each behavior As AxisLabelLayoutBehaviors In [Enum].GetValues(GetType(AxisLabelLayoutBehaviors))
            'Add behavior values to comboboxes
            chart4_axisXLabelsLayoutBehavior.Items.Add(behavior)
            chart4_axisXSeriesLabelsLayoutBehavior.Items.Add(behavior)
            chart4_axisYLabelsLayoutBehavior.Items.Add(behavior)
        Next

        'Select the values used by chart
        chart4_axisXLabelsLayoutBehavior.SelectedIndex = chart4_axisXLabelsLayoutBehavior.FindString(ultraChart2.Axis.X.Labels.Layout.Behavior.ToString())
        chart4_axisXSeriesLabelsLayoutBehavior.SelectedIndex = chart4_axisXSeriesLabelsLayoutBehavior.FindString(ultraChart2.Axis.X.Labels.SeriesLabels.Layout.Behavior.ToString())
        chart4_axisYLabelsLayoutBehavior.SelectedIndex = chart4_axisYLabelsLayoutBehavior.FindString(ultraChart2.Axis.Y.Labels.Layout.Behavior.ToString())

        chart4_axisXExtent.Value = ultraChart2.Axis.X.Extent
        chart4_axisYExtent.Value = ultraChart2.Axis.Y.Extent

        'Add custom behaviors to axis labels behavior list
        ultraChart4.Axis.X.Labels.Layout.BehaviorCollection.AddRange(GetCustomLayoutBehaviors())
        ultraChart4.Axis.X.Labels.SeriesLabels.Layout.BehaviorCollection.AddRange(GetCustomLayoutBehaviors())
        ultraChart4.Axis.Y.Labels.Layout.BehaviorCollection.AddRange(GetCustomLayoutBehaviors())
    End Sub
#End Region

#Region "Layout Behavior factory methods"

	''' <summary>
	''' Builds a fresh array of seven behaviors on every call, so each collection that receives one
	''' owns separate objects; AddRange appends them in array order. The text-wrap, both rotate and
	''' the stagger entries set EnableRollback to True, while both font-scaling entries and the clip
	''' entry set it to False.
	''' </summary>
	Private Function GetCustomLayoutBehaviors() As AxisLabelLayoutBehavior()
        'Create an instance of FontScaling behavior
        Dim fontScaling1 As FontScalingAxisLabelLayoutBehavior = New FontScalingAxisLabelLayoutBehavior()
		fontScaling1.MaximumSize = -1
		' This first font-scaling entry uses MinimumSize 8.0; the later one at the sixth position
		' uses 6.0, so it may shrink text further than this one.
		fontScaling1.MinimumSize = 8.0
		fontScaling1.EnableRollback = False

        'Create an instance of WrapText behavior
        Dim wrapText As WrapTextAxisLabelLayoutBehavior = New WrapTextAxisLabelLayoutBehavior()
		wrapText.EnableRollback = True

        'Create an instance of Rotate 30 deg behavior
        Dim rotate30 As RotateAxisLabelLayoutBehavior = New RotateAxisLabelLayoutBehavior()
		' The two rotate entries are configured the same except for RotationAngle, 30 here and 60
		' in the next one.
		rotate30.RotationAngle = 30
		rotate30.EnableRollback = True

        'Create an instance of Rotate 60 deg behavior
        Dim rotate60 As RotateAxisLabelLayoutBehavior = New RotateAxisLabelLayoutBehavior()
		rotate60.RotationAngle = 60
		rotate60.EnableRollback = True

        'Create an instance of Stagger behavior
        Dim stagger As StaggerAxisLabelLayoutBehavior = New StaggerAxisLabelLayoutBehavior()
		stagger.EnableRollback = True

        'Create an instance of Font Scaling behavior with some specific parameters
        Dim fontScaling2 As FontScalingAxisLabelLayoutBehavior = New FontScalingAxisLabelLayoutBehavior()
		fontScaling2.MaximumSize = -1
		fontScaling2.MinimumSize = 6.0
		fontScaling2.EnableRollback = False

        'Create an instance of Clip behavior
        Dim clip As ClipTextAxisLabelLayoutBehavior = New ClipTextAxisLabelLayoutBehavior()
		' The clip entry is the last element of the returned array.
		clip.EnableRollback = False

        Return New AxisLabelLayoutBehavior() {fontScaling1, wrapText, rotate30, rotate60, stagger, fontScaling2, clip}
    End Function

	Private Sub tabPage3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tabPage3.Click

	End Sub

#End Region

End Class
End Namespace
