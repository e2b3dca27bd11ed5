''' <summary>
''' Shows a sparkline bound to a TestData instance and lets the user change it at run time: a
''' checkbox shows or hides its normal-range band, two trackbars set that band's minimum and
''' maximum, and a combo picks its display type. The constructor loads an application style, builds
''' the designer controls and then fills the caption, images and sample-description text. On Load
''' the sparkline gets its data and the combo is filled with every SparklineDisplayType value,
''' starting on Line.
''' </summary>
Public Class SampleForm
    Private Sub SampleForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Dim sparkData As TestData = New TestData()
        Me.ultraSparkline1.DataSource = sparkData
        ChartTypeCombo.DataSource = [Enum].GetValues(GetType(Infragistics.Win.DataVisualization.SparklineDisplayType))
        ChartTypeCombo.Value = Infragistics.Win.DataVisualization.SparklineDisplayType.Line
    End Sub
    Private Sub chkAdjustRanges_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAdjustRanges.CheckedChanged
        If Me.chkAdjustRanges.Checked Then
            ' Only visibility is switched here, so the range limits set by the sliders stay in
            ' place while the band is hidden.
            Me.ultraSparkline1.NormalRangeVisibility = Infragistics.Portable.Components.UI.Visibility.Visible
        Else
            Me.ultraSparkline1.NormalRangeVisibility = Infragistics.Portable.Components.UI.Visibility.Collapsed
        End If
    End Sub
    Private Sub sliderMinRange_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sliderMinRange.ValueChanged
        ' The trackbar value is converted to Double because the sparkline's range limits are
        ' Double.
        Me.ultraSparkline1.NormalRangeMinimum = CType(CType(sender, Infragistics.Win.UltraWinEditors.UltraTrackBar).Value, Double)
    End Sub
    Private Sub sliderMaxRange_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sliderMaxRange.ValueChanged
        Me.ultraSparkline1.NormalRangeMaximum = CType(CType(sender, Infragistics.Win.UltraWinEditors.UltraTrackBar).Value, Double)
    End Sub
    Private Sub ChartTypeCombo_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChartTypeCombo.ValueChanged
        ' Value holds a boxed enum from the list, so CInt takes its integer value before it is
        ' cast back to SparklineDisplayType.
        Me.ultraSparkline1.DisplayType = CType(CInt(CType(sender, Infragistics.Win.UltraWinEditors.UltraComboEditor).Value), Infragistics.Win.DataVisualization.SparklineDisplayType)

    End Sub
    Public Sub New()

        ' The style is loaded before InitializeComponent so the controls it creates pick it up,
        ' and the load is skipped when the theme stream is Nothing.
        Using ms As System.IO.Stream = Extension.ResourceManager.GetTheme("SampleBrowser.isl", Nothing)
            If ms IsNot Nothing Then Win.AppStyling.StyleManager.Load(ms)
        End Using

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        Me.InitializeForm()
    End Sub
    Public Sub InitializeForm()

        Me.UltraFormManager1.FormStyleSettings.Caption = My.Resources.Resources.SampleTitle
        FormManager.LoadImagesFor(Me, Me.SplitterTop, Me.SplitterRight, Nothing)

        Me.sampleInfo.SampleDescription = My.Resources.SamplesBrowser.SampleDescription
        Me.sampleInfo.SampleTitle = My.Resources.Resources.CodeViewer
        Me.sampleInfo.CodeViewerFilePathCS = My.Resources.Resources.CS_CodeViewerFilePath
        Me.sampleInfo.CodeViewerFilePathVB = My.Resources.Resources.VB_CodeViewerFilePath

    End Sub
End Class
