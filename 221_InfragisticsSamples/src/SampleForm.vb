' A form that loads a style library from a resource stream, sets its caption and sample-browser
' text, and on load gives a geographic map aerial imagery plus a country shape series. The series
' and its shapefile converter are built lazily on first property access, and the converter is
' pointed at the world countries shape and database files. When the import completes, the
' converter becomes the series' data source and fill and outline colours are set. Hovering a
' country fills one shared tooltip control with that country's name and formatted population.
Imports System.IO
Imports Infragistics.Extension
Imports Infragistics.Win
Imports Infragistics.Win.AppStyling
Imports Infragistics.Win.DataVisualization
Imports Infragistics.Win.UltraWinForm
Imports System.ComponentModel


Public Class SampleForm
    Private WithEvents shapeSeries1 As GeographicShapeSeries
    Private WithEvents shapeSeriesShapeFileConverter As ShapefileConverter
    Private bingImagery As BingMapsMapImagery
    Private tooltipControl As CustomTooltip

    Public Sub New()

        ' The theme is loaded before InitializeComponent so the styles are in place before the
        ' designer creates the controls; a null stream leaves the default look.
        Using studentCodeStyle As IO.Stream = ResourceManager.GetTheme("SampleBrowser.isl", Nothing)
            If studentCodeStyle IsNot Nothing Then
                StyleManager.Load(studentCodeStyle)
            End If
        End Using


        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        InitializeForm()
        ' Add any initialization after the InitializeComponent() call.

    End Sub
    Public Sub InitializeForm()

        Me.UltraFormManager1.FormStyleSettings.Caption = My.Resources.SampleTitle
        FormManager.LoadImagesFor(Me, SplitterTop, Nothing, Nothing)

        ' Sample Code Browser 
        sampleInfo.SampleDescription = My.Resources.SamplesBrowser.SampleDescription
        sampleInfo.SampleTitle = My.Resources.CodeViewer
        sampleInfo.CodeViewerFilePathCS = My.Resources.CS_CodeViewerFilePath
        sampleInfo.CodeViewerFilePathVB = My.Resources.VB_CodeViewerFilePath

    End Sub

#Region "Setup Series Data"
    Public ReadOnly Property ShapeSeries() As GeographicShapeSeries
        Get
            ' Both objects are created only on the first access, and later calls return the same
            ' series.
            If shapeSeries1 Is Nothing Then
                shapeSeries1 = New GeographicShapeSeries()
                If shapeSeriesShapeFileConverter Is Nothing Then
                    shapeSeriesShapeFileConverter = New ShapefileConverter()
                    AddHandler shapeSeriesShapeFileConverter.ImportCompleted, AddressOf ShapeSeriesShapeFileConverter_ImportCompleted
                    AddHandler shapeSeries1.TooltipContentUpdating, AddressOf Series_TooltipContentUpdating
                    ' FileInfo.FullName resolves the relative path against the process's current
                    ' directory, so the URIs end up absolute.
                    shapeSeriesShapeFileConverter.ShapefileSource = New Uri(New IO.FileInfo("../Resources/SamplesBrowser/world_countries.shp").FullName, UriKind.RelativeOrAbsolute)
                    shapeSeriesShapeFileConverter.DatabaseSource = New Uri(New IO.FileInfo("../Resources/SamplesBrowser/world_countries.dbf").FullName, UriKind.RelativeOrAbsolute)
                End If
            End If
            Return shapeSeries1
        End Get
    End Property

#End Region

#Region "Create the custom tooltip"
    Friend ReadOnly Property CustomTooltip1() As CustomTooltip
        Get
            If tooltipControl Is Nothing Then
                tooltipControl = New CustomTooltip()
            End If
            Return tooltipControl
        End Get
    End Property

#End Region


    Private Sub SampleForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        SetBingMapsMapImagery()
        ' Reading ShapeSeries here triggers the lazy setup, after the imagery has been assigned.
        UltraGeographicMap1.Series.Add(ShapeSeries)
    End Sub
    Private Sub SetBingMapsMapImagery()

        ' The imagery object is built once and reused if this method runs again.
        If bingImagery Is Nothing Then
            bingImagery = New BingMapsMapImagery()
            bingImagery.ImageryStyle = BingMapsImageryStyle.AerialWithLabels
            bingImagery.ApiKey = "YOUR_BING_MAPS_KEY"
        End If

        UltraGeographicMap1.SetImagery(bingImagery)
    End Sub
#Region "Tooltip"
    Private Function Series_TooltipContentUpdating(ByVal sender As Object, ByVal e As ChartTooltipContentEventArgs) As Control Handles shapeSeries1.TooltipContentUpdating
        Dim dataItem As Object = e.DataContext.Item
        ' When no data item is under the pointer, Nothing is returned instead of a tooltip
        ' control.
        If dataItem Is Nothing Then
            Return Nothing
        End If

        Dim cntryNameObject As Object = DirectCast(dataItem, ShapefileRecord).Fields("CNTRY_NAME")
        CustomTooltip1.SetCntryName(cntryNameObject.ToString())

        ' The field value is converted with CInt and shown with group separators, so 1234567
        ' becomes "1,234,567" under a culture that uses commas.
        Dim populationObject As Integer = CInt(DirectCast(dataItem, ShapefileRecord).Fields("POP_CNTRY"))
        CustomTooltip1.SetPopulation(populationObject.ToString("#,##0"))

        ' The same tooltip instance is returned on every hover, with its text overwritten each
        ' time.
        Return Me.CustomTooltip1

    End Function
#End Region


#Region "Set up Shape Series"

    Private Sub ShapeSeriesShapeFileConverter_ImportCompleted(ByVal sender As Object, ByVal e As AsyncCompletedEventArgs)
        ' If the sender is not a converter, the series is left without data.
        Dim result As ShapefileConverter = TryCast(sender, ShapefileConverter)
        If result IsNot Nothing Then
            shapeSeries1.DataSource = result
            ' This tells the series to read each record's Points member as its shape geometry.
            shapeSeries1.ShapeMemberPath = "Points"
            shapeSeries1.Brush = New SolidColorBrush(Color.CadetBlue)
            shapeSeries1.Outline = New SolidColorBrush(Color.Blue)
        End If

    End Sub
#End Region

End Class
