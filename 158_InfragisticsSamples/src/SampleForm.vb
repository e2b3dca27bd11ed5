' Shows four sparkline charts that plot one shared TestData object, with trackbars, a checkbox and
' a button that copy the same setting onto the charts. The constructor loads a style library from
' resources, runs InitializeComponent, and then fills the form caption and sample panel. The Load
' handler binds the data. Each control handler reads its value and writes it to the sparklines.
' The marker toggle reads the current state of ultraSparkline1 and applies the opposite to the
' others.
Imports Infragistics.Win.DataVisualization

Public Class SampleForm

    ' This form applies the Sparkline styles provided by the application to
    ' a common sparkline chart. This allows you to review all of the 
    ' sparkline styles under the same conditions.
    Sub New()
        ' If GetTheme returns Nothing, no style library is loaded. The Using block disposes the
        ' stream after StyleManager.Load has read it.
        Using theme As System.IO.Stream = Extension.ResourceManager.GetTheme("SampleBrowser.isl", Nothing)
            If Not theme Is Nothing Then
                Win.AppStyling.StyleManager.Load(theme)
            End If
        End Using

        InitializeComponent()
        ' InitializeForm must run after InitializeComponent because it sets properties on
        ' designer-created controls such as UltraFormManager1 and sampleInfo.
        InitializeForm()
    End Sub
    ''' <summary>
    ''' Every value comes from resource strings, and the code viewer paths for C# and VB are set
    ''' separately.
    ''' </summary>
    Public Sub InitializeForm()
        UltraFormManager1.FormStyleSettings.Caption = My.Resources.Resources.SampleTitle
        FormManager.LoadImagesFor(Me, SplitterTop, SplitterRight, Nothing)
        sampleInfo.SampleDescription = My.Resources.SamplesBrowser.SampleDescription
        sampleInfo.SampleTitle = My.Resources.Resources.CodeViewer
        sampleInfo.CodeViewerFilePathCS = My.Resources.Resources.CS_CodeViewerFilePath
        sampleInfo.CodeViewerFilePathVB = My.Resources.Resources.VB_CodeViewerFilePath

    End Sub


    Private Sub SampleForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' One TestData instance is the DataSource for all four sparklines, so they plot the same
        ' data and only their display settings differ.
        Dim oTD As New TestData

        ultraSparkline1.DataSource = oTD
        ultraSparkline2.DataSource = oTD
        ultraSparkline3.DataSource = oTD
        ultraSparkline4.DataSource = oTD

    End Sub

    Private Sub utbLineThickness_ValueChanged(sender As Object, e As EventArgs) Handles utbLineThickness.ValueChanged

        ' DirectCast throws InvalidCastException for any sender that is not an UltraTrackBar.
        ' Through Handles, this method is wired only to utbLineThickness.
        Dim i As Integer = DirectCast(sender, Win.UltraWinEditors.UltraTrackBar).Value
        ultraSparkline1.LineThickness = i
        ultraSparkline2.LineThickness = i
        ultraSparkline3.LineThickness = i
        ultraSparkline4.LineThickness = i

    End Sub

    Private Sub utbMarkerSize_ValueChanged(sender As Object, e As EventArgs) Handles utbMarkerSize.ValueChanged

        ' Same pattern as the line thickness handler, but the size is written to ultraSparkline1
        ' through ultraSparkline3 only.
        Dim i As Integer = DirectCast(sender, Win.UltraWinEditors.UltraTrackBar).Value
        ultraSparkline1.MarkerSize = i
        ultraSparkline2.MarkerSize = i
        ultraSparkline3.MarkerSize = i

    End Sub

    Private Sub chkNormalRange_CheckedChanged(sender As Object, e As EventArgs) Handles chkNormalRange.CheckedChanged

        ' Checked makes the normal-range band Visible on all four charts, and unchecked sets it to
        ' Collapsed.
        If chkNormalRange.Checked Then
            ultraSparkline1.NormalRangeVisibility = Portable.Components.UI.Visibility.Visible
            ultraSparkline2.NormalRangeVisibility = Portable.Components.UI.Visibility.Visible
            ultraSparkline3.NormalRangeVisibility = Portable.Components.UI.Visibility.Visible
            ultraSparkline4.NormalRangeVisibility = Portable.Components.UI.Visibility.Visible
        Else
            ultraSparkline1.NormalRangeVisibility = Portable.Components.UI.Visibility.Collapsed
            ultraSparkline2.NormalRangeVisibility = Portable.Components.UI.Visibility.Collapsed
            ultraSparkline3.NormalRangeVisibility = Portable.Components.UI.Visibility.Collapsed
            ultraSparkline4.NormalRangeVisibility = Portable.Components.UI.Visibility.Collapsed
        End If

    End Sub

    Private Sub utbMinRange_ValueChanged(sender As Object, e As EventArgs) Handles utbMinRange.ValueChanged

        ' The minimum and maximum come from separate trackbars, and each handler writes only its
        ' own bound. For example, 20 and 60 give a band from 20 to 60 on every chart. The two
        ' values are not compared here.
        Dim i As Integer = DirectCast(sender, Win.UltraWinEditors.UltraTrackBar).Value
        ultraSparkline1.NormalRangeMinimum = i
        ultraSparkline2.NormalRangeMinimum = i
        ultraSparkline3.NormalRangeMinimum = i
        ultraSparkline4.NormalRangeMinimum = i

    End Sub

    Private Sub utbMaxRange_ValueChanged(sender As Object, e As EventArgs) Handles utbMaxRange.ValueChanged

        Dim i As Integer = DirectCast(sender, Win.UltraWinEditors.UltraTrackBar).Value
        ultraSparkline1.NormalRangeMaximum = i
        ultraSparkline2.NormalRangeMaximum = i
        ultraSparkline3.NormalRangeMaximum = i
        ultraSparkline4.NormalRangeMaximum = i

    End Sub

    Private Sub btnToggleMarkers_Click(sender As Object, e As EventArgs) Handles btnToggleMarkers.Click

        ' If ultraSparkline1 is Collapsed, charts 1–3 become Visible. Any other value makes all
        ' three Collapsed.
        If ultraSparkline1.MarkerVisibility = Portable.Components.UI.Visibility.Collapsed Then
            ultraSparkline1.MarkerVisibility = Portable.Components.UI.Visibility.Visible
            ultraSparkline2.MarkerVisibility = Portable.Components.UI.Visibility.Visible
            ultraSparkline3.MarkerVisibility = Portable.Components.UI.Visibility.Visible
        Else
            ultraSparkline1.MarkerVisibility = Portable.Components.UI.Visibility.Collapsed
            ultraSparkline2.MarkerVisibility = Portable.Components.UI.Visibility.Collapsed
            ultraSparkline3.MarkerVisibility = Portable.Components.UI.Visibility.Collapsed
        End If

    End Sub

End Class
