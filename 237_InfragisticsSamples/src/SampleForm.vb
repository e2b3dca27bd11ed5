' Hosts a funnel chart sample in a Windows Forms window. The constructor loads a style theme from
' resources, builds the designer controls, then sets the caption and sample details from
' resources. On Load the chart binds to a new TestData list, taking slice sizes and inner labels
' from each item's Value and outer labels from its Label, and a button flips the funnel's
' inversion on each click.
Imports System
Imports System.Drawing
Imports System.Windows.Forms

Imports Infragistics.Win.AppStyling
Imports Infragistics.Extension
Imports Infragistics.Extensions.Platform
Imports Infragistics.Portable.Components.UI


Public Class SampleForm


   Private Sub SampleForm_Load( _
        ByVal sender As Object, _
        ByVal e As System.EventArgs) _
        Handles MyBase.Load


        ' The member path strings must match TestDataItem property names exactly; Value drives
        ' both the slice size and the inner label text.
        Me.UltraFunnelChart1.DataSource = New TestData()
        Me.UltraFunnelChart1.ValueMemberPath = "Value"
        Me.UltraFunnelChart1.InnerLabelMemberPath = "Value"
        Me.UltraFunnelChart1.InnerLabelVisibility = Visibility.Visible
        Me.UltraFunnelChart1.OuterLabelMemberPath = "Label"
        Me.UltraFunnelChart1.OuterLabelVisibility = Visibility.Visible
        Me.UltraFunnelChart1.Margin = New Padding(10, 10, 200, 10)
        Me.UltraFunnelChart1.TransitionDuration = 800
    End Sub

    Private Sub btnInvertFunnel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnInvertFunnel.Click
        Me.UltraFunnelChart1.IsInverted = Not Me.UltraFunnelChart1.IsInverted
    End Sub

#Region " Constructors "

	Public Sub New()
		' Load Theme
        Dim themeName As String = "SampleBrowser.isl"
        ' GetTheme can return Nothing, in which case styling is skipped; the Using block disposes
        ' the stream after it has been loaded.
        Using isl As IO.Stream = ResourceManager.GetTheme(themeName, Nothing)
            If (Not isl Is Nothing) Then
                StyleManager.Load(isl)
            End If
        End Using

		InitializeComponent()

		' Must come after InitializeComponent, since it reads controls that the designer code
		' creates.
		InitializeForm()
	End Sub

#End Region ' Constructors

#Region " Methods "

#Region " InitializeForm "

	Public Sub InitializeForm()
		Me.UltraFormManager1.FormStyleSettings.Caption = My.Resources.Resources.SampleTitle
		FormManager.LoadImagesFor(Me, Me.SplitterTop, Me.SplitterRight, Nothing)

		Me.sampleInfo.SampleDescription = My.Resources.SamplesBrowser.SampleDescription
		Me.sampleInfo.SampleTitle = My.Resources.Resources.CodeViewer
		Me.sampleInfo.CodeViewerFilePathCS = My.Resources.Resources.CS_CodeViewerFilePath
		Me.sampleInfo.CodeViewerFilePathVB = My.Resources.Resources.VB_CodeViewerFilePath

	End Sub

#End Region ' InitializeForm

#End Region ' Methods

End Class
