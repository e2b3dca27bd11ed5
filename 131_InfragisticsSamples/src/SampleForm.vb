Imports System.IO
Imports System.Threading
Imports Infragistics.Win.DataVisualization

Public Class SampleForm

#Region "Constructor"

    Public Sub New()

        'load the style definitions
        Using themeStream As Stream = Extension.ResourceManager.GetTheme("SampleBrowser.isl", Nothing) 'SampleBrowser.isl
            If Not themeStream Is Nothing Then
                'Load theme from stream
                Win.AppStyling.StyleManager.Load(themeStream)
            End If
        End Using

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        'initialize the form
        Me.InitializeForm()
    End Sub

#End Region 'Constructor

#Region "InitializeForm"

    Public Sub InitializeForm()


        'initialize UltraFormManager
        Me.UltraFormManager1.FormStyleSettings.Caption = My.Resources.Resources.SampleTitle

        'Load Images for the caption of the form and for the splitter
        Windows.Forms.FormManager.LoadImagesFor(Me, SplitterTop, Nothing, Nothing)

        sampleInfo.SampleDescription = My.Resources.SamplesBrowser.SampleDescription

        sampleInfo.SampleTitle = My.Resources.Resources.CodeViewer
        sampleInfo.CodeViewerFilePathCS = My.Resources.Resources.CS_CodeViewerFilePath
        sampleInfo.CodeViewerFilePathVB = My.Resources.Resources.VB_CodeViewerFilePath

        'Setting the texts of the explorer bar groups
        Me.ultraExplorerBar1.Groups("Hardware").Text = My.Resources.SamplesBrowser.Hardware
        Me.ultraExplorerBar1.Groups("Software").Text = My.Resources.SamplesBrowser.Software
        Me.ultraExplorerBar1.Groups("Services").Text = My.Resources.SamplesBrowser.Services

        'Initilising Label
        Me.lblSampleTitle.Text = My.Resources.SamplesBrowser.Title
    End Sub


#End Region ' InitializeForm

#Region "SampleForm_Load Event"

    Private Sub SampleForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' One handler serves all three graphs.
        AddHandler ultraBulletGraph1.FormatLabel, AddressOf BulletGraph_FormatLabel
        AddHandler ultraBulletGraph2.FormatLabel, AddressOf BulletGraph_FormatLabel
        AddHandler ultraBulletGraph3.FormatLabel, AddressOf BulletGraph_FormatLabel
    End Sub

#End Region ' SampleForm_Load Event

#Region "BulletGraph_FormatLabel Event"

    Private Sub BulletGraph_FormatLabel(sender As Object, args As FormatLinearGraphLabelEventArgs)
        ' C0 formats as currency with no decimals, e.g. 73000000 gives "$73,000,000" in en-US.
        args.Label = String.Format("{0:C0}", args.Value)

        ' Group separator plus "000", e.g. ",000"; doubled, it matches the trailing millions part.
        Dim oneMillionText As String = String.Format("{0}000", Thread.CurrentThread.CurrentUICulture.NumberFormat.CurrencyGroupSeparator)
        ' From 50 million up, "$75,000,000" becomes "$75", a space and the millions word.
        If args.Value >= 50000000 Then
            args.Label = args.Label.Replace(oneMillionText & oneMillionText, " " + My.Resources.SamplesBrowser.Million)
        Else
            ' Below that, only the last literal ",000" becomes " K", so 45000000 shows "$45,000
            ' K"; with no comma in the label it stays unchanged.
            Dim idx As Integer = args.Label.LastIndexOf(",000")
            If idx >= 0 Then
                args.Label = args.Label.Remove(idx, ",000".Length).Insert(idx, " K")
            End If
        End If
    End Sub

#End Region ' BulletGraph_FormatLabel Event

End Class
