' Sets up a sample form whose four sparkline controls share one TestData object as their data
' source. Checkboxes switch individual marker kinds on and off for the first three sparklines. The
' constructor loads an optional style library from a theme stream before building the designer
' controls. It then calls InitializeForm to fill the caption and sample info from resource
' strings. Each checkbox handler maps Checked to Visible and unchecked to Collapsed for a single
' marker property. The fourth sparkline gets data but none of these handlers change it.
Imports Infragistics.Win.DataVisualization
Imports Infragistics.Win

Partial Public Class SampleForm

	Public Sub New()
		' The style library is loaded before InitializeComponent, so it is already in place when
		' the designer controls are created. If GetTheme returns Nothing, loading is skipped and
		' the default look remains. The Using block disposes the stream once Load has read it.
		Using stream = Infragistics.Extension.ResourceManager.GetTheme("SampleBrowser.isl", Nothing)
			If stream IsNot Nothing Then
				AppStyling.StyleManager.Load(stream)
			End If
		End Using
		InitializeComponent()
        
		' Add any initialization after the InitializeComponent() call.
		InitializeForm()
	End Sub

    Private Sub SampleForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' A single TestData instance is bound to all four sparklines, so they all draw from the
        ' same object.
        Dim obj As New TestData()
        Me.ultraSparkline1.DataSource = obj
        Me.ultraSparkline2.DataSource = obj
        Me.ultraSparkline3.DataSource = obj
        Me.ultraSparkline4.DataSource = obj
    End Sub
    Private Sub checkHigh_CheckedChanged(sender As Object, e As EventArgs) Handles checkHigh.CheckedChanged
        ' Only sparklines 1 to 3 are switched, so ultraSparkline4 keeps whatever marker settings
        ' it already had. Unchecking uses Collapsed, which hides the high-point marker.
        If checkHigh.Checked = True Then
            Me.ultraSparkline1.HighMarkerVisibility = Portable.Components.UI.Visibility.Visible
            Me.ultraSparkline2.HighMarkerVisibility = Portable.Components.UI.Visibility.Visible
            Me.ultraSparkline3.HighMarkerVisibility = Portable.Components.UI.Visibility.Visible
        Else
            Me.ultraSparkline1.HighMarkerVisibility = Portable.Components.UI.Visibility.Collapsed
            Me.ultraSparkline2.HighMarkerVisibility = Portable.Components.UI.Visibility.Collapsed
            Me.ultraSparkline3.HighMarkerVisibility = Portable.Components.UI.Visibility.Collapsed
        End If
    End Sub

    Private Sub checkLow_CheckedChanged(sender As Object, e As EventArgs) Handles checkLow.CheckedChanged
        ' This handler follows the same Checked to Visible, unchecked to Collapsed pattern, here
        ' for the lowest-point marker on sparklines 1 to 3.
        If checkLow.Checked = True Then
            Me.ultraSparkline1.LowMarkerVisibility = Portable.Components.UI.Visibility.Visible
            Me.ultraSparkline2.LowMarkerVisibility = Portable.Components.UI.Visibility.Visible
            Me.ultraSparkline3.LowMarkerVisibility = Portable.Components.UI.Visibility.Visible
        Else
            Me.ultraSparkline1.LowMarkerVisibility = Portable.Components.UI.Visibility.Collapsed
            Me.ultraSparkline2.LowMarkerVisibility = Portable.Components.UI.Visibility.Collapsed
            Me.ultraSparkline3.LowMarkerVisibility = Portable.Components.UI.Visibility.Collapsed
        End If
    End Sub
    Private Sub checkFirst_CheckedChanged(sender As Object, e As EventArgs) Handles checkFirst.CheckedChanged
        ' First-point marker on sparklines 1 to 3, toggled the same way as the high and low
        ' markers.
        If Me.checkFirst.Checked = True Then
            Me.ultraSparkline1.FirstMarkerVisibility = Portable.Components.UI.Visibility.Visible
            Me.ultraSparkline2.FirstMarkerVisibility = Portable.Components.UI.Visibility.Visible
            Me.ultraSparkline3.FirstMarkerVisibility = Portable.Components.UI.Visibility.Visible
        Else
            Me.ultraSparkline1.FirstMarkerVisibility = Portable.Components.UI.Visibility.Collapsed
            Me.ultraSparkline2.FirstMarkerVisibility = Portable.Components.UI.Visibility.Collapsed
            Me.ultraSparkline3.FirstMarkerVisibility = Portable.Components.UI.Visibility.Collapsed
        End If
    End Sub
    Private Sub checkLast_CheckedChanged(sender As Object, e As EventArgs) Handles checkLast.CheckedChanged
        ' Last-point marker on sparklines 1 to 3, toggled the same way.
        If Me.checkLast.Checked = True Then
            Me.ultraSparkline1.LastMarkerVisibility = Portable.Components.UI.Visibility.Visible
            Me.ultraSparkline2.LastMarkerVisibility = Portable.Components.UI.Visibility.Visible
            Me.ultraSparkline3.LastMarkerVisibility = Portable.Components.UI.Visibility.Visible
        Else
            Me.ultraSparkline1.LastMarkerVisibility = Portable.Components.UI.Visibility.Collapsed
            Me.ultraSparkline2.LastMarkerVisibility = Portable.Components.UI.Visibility.Collapsed
            Me.ultraSparkline3.LastMarkerVisibility = Portable.Components.UI.Visibility.Collapsed
        End If
    End Sub
    Private Sub checkNeg_CheckedChanged(sender As Object, e As EventArgs) Handles checkNeg.CheckedChanged
        ' Marker for negative values on sparklines 1 to 3, toggled the same way.
        If Me.checkNeg.Checked = True Then
            Me.ultraSparkline1.NegativeMarkerVisibility = Portable.Components.UI.Visibility.Visible
            Me.ultraSparkline2.NegativeMarkerVisibility = Portable.Components.UI.Visibility.Visible
            Me.ultraSparkline3.NegativeMarkerVisibility = Portable.Components.UI.Visibility.Visible
        Else
            Me.ultraSparkline1.NegativeMarkerVisibility = Portable.Components.UI.Visibility.Collapsed
            Me.ultraSparkline2.NegativeMarkerVisibility = Portable.Components.UI.Visibility.Collapsed
            Me.ultraSparkline3.NegativeMarkerVisibility = Portable.Components.UI.Visibility.Collapsed
        End If
    End Sub

    Private Sub CheckAll_CheckedChanged(sender As Object, e As EventArgs) Handles CheckAll.CheckedChanged
        ' This sets the general MarkerVisibility property rather than a specific marker kind. The
        ' handler does not touch the other checkboxes, so their check states can disagree with
        ' what is drawn after this box is toggled.
        If Me.CheckAll.Checked = True Then
            Me.ultraSparkline1.MarkerVisibility = Portable.Components.UI.Visibility.Visible
            Me.ultraSparkline2.MarkerVisibility = Portable.Components.UI.Visibility.Visible
            Me.ultraSparkline3.MarkerVisibility = Portable.Components.UI.Visibility.Visible
        Else
            Me.ultraSparkline1.MarkerVisibility = Portable.Components.UI.Visibility.Collapsed
            Me.ultraSparkline2.MarkerVisibility = Portable.Components.UI.Visibility.Collapsed
            Me.ultraSparkline3.MarkerVisibility = Portable.Components.UI.Visibility.Collapsed
        End If
    End Sub

    Public Sub InitializeForm()
		' The form caption and the sample-info texts are taken from resource strings rather than
		' set in the designer.
		Me.UltraFormManager1.FormStyleSettings.Caption = My.Resources.Resources.SampleTitle
        System.Windows.Forms.FormManager.LoadImagesFor(Me, Me.SplitterTop, Me.SplitterRight, Nothing)
        Me.sampleInfo.SampleDescription = My.Resources.SamplesBrowser.SampleDescription
        Me.sampleInfo.SampleTitle = My.Resources.Resources.CodeViewer
        ' Separate file paths are given for the C# and the VB code viewer.
        Me.sampleInfo.CodeViewerFilePathCS = My.Resources.Resources.CS_CodeViewerFilePath
        Me.sampleInfo.CodeViewerFilePathVB = My.Resources.Resources.VB_CodeViewerFilePath

	End Sub


End Class
