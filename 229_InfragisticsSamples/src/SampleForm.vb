' Partial form class that, when constructed, applies an embedded style theme if one is found,
' builds the designer controls, and then fills the caption, sample info panel, explorer bar group
' labels and title labels from resource strings.
Partial Public Class SampleForm

    Private Sub SampleForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Public Sub New()

        ' Loading the theme first means it is in place before any control is created.
        Dim themeStream As System.IO.Stream = Infragistics.Extension.ResourceManager.GetTheme("SampleBrowser.isl", Nothing)
        ' When the theme resource is not found, the default styling stays in effect.
        If (themeStream IsNot Nothing) Then

            Infragistics.Win.AppStyling.StyleManager.Load(themeStream)
            ' The stream is needed only while the theme loads.
            themeStream.Dispose()

        End If

        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        InitializeForm()
    End Sub

    Public Sub InitializeForm()

        Me.UltraFormManager1.FormStyleSettings.Caption = My.Resources.Resources.SampleTitle

        System.Windows.Forms.FormManager.LoadImagesFor(Me, Me.SplitterTop, Nothing, Nothing)
        Me.sampleInfo.SampleDescription = My.Resources.SamplesBrowser.SampleDescription
        Me.sampleInfo.SampleTitle = My.Resources.Resources.CodeViewer
        Me.sampleInfo.CodeViewerFilePathCS = My.Resources.Resources.CS_CodeViewerFilePath
        Me.sampleInfo.CodeViewerFilePathVB = My.Resources.Resources.VB_CodeViewerFilePath

        ' Groups are looked up by key, so these keys must match the group keys set in the
        ' designer.
        Me.ultraExplorerBar1.Groups("January").Text = My.Resources.SamplesBrowser.January
        Me.ultraExplorerBar1.Groups("February").Text = My.Resources.SamplesBrowser.February
        Me.ultraExplorerBar1.Groups("March").Text = My.Resources.SamplesBrowser.March

        Me.lblSampleTitle.Text = My.Resources.SamplesBrowser.Title
        Me.lblSummary.Text = My.Resources.SamplesBrowser.Summary

    End Sub

End Class
