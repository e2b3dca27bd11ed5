' Shows a stock-volume area chart whose data the user switches between six collections filled from
' one generated sample series. OnFormLoaded applies the theme, fills the collections by date
' range, builds the chart from EnumerableData and binds the combo box to the DataTypes names.
' Choosing a name maps it to its collection, which UpdateVolumeChart turns into an object array
' and rebinds to the first series and first axis. Zoom is enabled on both axes, and the reset
' button undoes it.
Imports System.Collections.Generic
Imports System.Windows.Forms
Imports Infragistics.Extension
Imports Infragistics.Win
Imports Infragistics.Win.DataVisualization
Imports Infragistics.Win.UltraWinForm
Imports Infragistics.Win.AppStyling
Imports Infragistics.Extension.Models
Imports System.IO
Partial Public Class SampleForm
    Inherits Form

    ''' <summary>
    ''' Each collection holds the samples for one date range; all are filled once in
    ''' InitializeDataTypees and never cleared.
    ''' </summary>
    Protected EnumerableData As EnumerableData
    Protected CollectionData As CollectionData
    Protected ListData As ListData
    Protected LinkedListData As LinkedListData
    Protected QueueData As QueueData
    Protected StackData As StackData
    Protected VolumeChart As UltraDataChart

    Sub New()
        EnumerableData = New EnumerableData()
        CollectionData = New CollectionData()
        ListData = New ListData()
        LinkedListData = New LinkedListData()
        QueueData = New QueueData()
        StackData = New StackData()
        InitializeComponent()
        AddHandler Me.Load, AddressOf OnFormLoaded
    End Sub

	Private Sub OnFormLoaded(ByVal sender As System.Object, ByVal e As EventArgs)
		' The theme stream is disposed once StyleManager has loaded it; a missing resource leaves
		' the default look.
		Dim theme As Stream = ResourceManager.GetTheme("SampleBrowser.isl", Nothing)
		If Not theme Is Nothing Then
			StyleManager.Load(theme)
			theme.Dispose()
		End If

		InitializeForm()

		' Order matters: the collections must be filled before the chart is built, because
		' CreateVolumeChart copies EnumerableData into an array when it is created.
		InitializeDataTypees()

		VolumeChart = CreateVolumeChart(EnumerableData)

		PanelCenter.ClientArea.Controls.Add(VolumeChart)

        Dim thumbnails As List(Of String) = EnumEx.ToStrings(Of DataTypes)()

        ' Handlers are attached before the data source is set and row 0 is selected, so any
        ' ValueChanged raised by that initial selection is handled like a user choice.
        AddHandler cmbDataTypes.ValueChanged, AddressOf cmbDataTypes_ValueChanged

        AddHandler btnReset.Click, AddressOf btnReset_Click

        cmbDataTypes.DataSource = thumbnails
        If cmbDataTypes.Rows.Count > 0 Then
            cmbDataTypes.SelectedRow = cmbDataTypes.Rows(0)
        End If
    End Sub

    Private Sub btnReset_Click(ByVal sender As System.Object, ByVal e As EventArgs)
        VolumeChart.ResetZoom()
    End Sub

    Private Sub cmbDataTypes_ValueChanged(sender As Object, e As EventArgs)
        Dim Result As IEnumerable = Nothing
        ' Enum.Parse throws if the combo text is not a DataTypes member name, so the combo must
        ' list exactly those names.
        Select Case CType([Enum].Parse(GetType(DataTypes), cmbDataTypes.Text), DataTypes)
            Case DataTypes.CollectionData
                Result = CollectionData

            Case DataTypes.EnumerableData
                Result = EnumerableData

            Case DataTypes.LinkedListData
                Result = LinkedListData

            Case DataTypes.ListData
                Result = ListData

            Case DataTypes.QueueData
                Result = QueueData

            Case DataTypes.StackData
                Result = StackData

        End Select

        If Not Result Is Nothing Then
            ' A collection that already exposes IList(Of Object) is used as is; any other is
            ' copied element by element into a new list.
            Dim resultCollection As IList(Of Object) = TryCast(Result, IList(Of Object))
            If resultCollection Is Nothing Then
                resultCollection = Result.Cast(Of Object)().ToList()
            End If
            UpdateVolumeChart(resultCollection)
        End If
    End Sub

    Private Function OnAxisXFormatLabel(info As AxisLabelInfo) As String
        Dim dataPoint As DataStockPoint = TryCast(info.Item, DataStockPoint)
        ' Items that are not DataStockPoint fall back to the label info's own text; stock points
        ' show only their year.
        If dataPoint Is Nothing Then Return info.ToString()

        Return dataPoint.Date.ToString("yyyy")
    End Function

    Private Function OnAxisYFormatLabel(info As AxisLabelInfo) As String
        Dim value = info.Value
        ' Each comma directly before the decimal point divides by 1000. For example, 2,500,000
        ' takes the third branch and prints 2.5 M, and 1500 prints 1.5 K. Values of a trillion or
        ' more use plain ToString, and negatives all take the first branch.
        If value < 1000 Then
            Return String.Format("{0:0.#}", value)
        ElseIf value < 1000000 Then
            Return String.Format("{0:#,0,.#} K", value)
        ElseIf value < 1000000000 Then
            Return String.Format("{0:#,0,,.#} M", value)
        ElseIf value < 1000000000000 Then
            Return String.Format("{0:#,0,,,.#} B", value)
        Else
            Return value.ToString()
        End If
    End Function

    Sub InitializeForm()
        Me.Text = Me.GetType().ToString()
        Me.Icon = My.Resources.IGLogo
        Me.ultraFormManager1.FormStyleSettings.Caption = My.Resources.SampleTitle

        FormManager.LoadImagesFor(Me, SplitterTop, SplitterRight, Nothing)

        sampleInfo.SampleDescription = My.Resources.SampleDescription
        sampleInfo.CodeViewerFilePathCS = My.Resources.CS_CodeViewerFilePath
        sampleInfo.CodeViewerFilePathVB = My.Resources.VB_CodeViewerFilePath
        sampleInfo.SampleTitle = My.Resources.CodeViewerTitle

        Me.btnReset.Font = New System.Drawing.Font(System.Drawing.FontFamily.GenericSansSerif, 10)

    End Sub

    Sub InitializeDataTypees()
        ' Samples span 1900 through the current year; points after the last range, which ends in
        ' September 1990, go into no collection.
        Dim startYear = 1900

        Dim endDate = DateTime.Now
        Dim endYear = endDate.Year

        Dim samples As List(Of DataStockPoint) = DataStockSample.Generate(startYear, endYear)


        ' The first range starts at DateTime.MinValue's date, so it takes every sample up to
        ' midnight on December 31, 1919.
        Dim EnumStartDate As New DateTime(DateTime.MinValue.Year, DateTime.MinValue.Month, DateTime.MinValue.Day)
        Dim EnumEndDate As New DateTime(1919, 12, 31, 0, 0, 0)

        Dim CollectionStartDate = New DateTime(1920, 1, 31)
        Dim CollectionEndDate = New DateTime(1929, 9, 30)

        Dim ListStartDate = New DateTime(1929, 10, 31)
        Dim ListEndDate = New DateTime(1940, 12, 31)

        Dim LinkedListStartDate = New DateTime(1941, 1, 31)
        Dim LinkedListEndDate = New DateTime(1945, 5, 31)

        Dim QueueStartDate = New DateTime(1945, 1, 31)
        Dim QueueEndDate = New DateTime(1975, 9, 30)

        Dim StackStartDate = New DateTime(1976, 1, 31)
        Dim StackEndDate = New DateTime(1990, 9, 30)

        ' Each point is tested against every inclusive range on its own. Points from January to
        ' May 1945 land in both LinkedListData and QueueData. Points in the gaps, such as January
        ' 1 to 30 of 1920 or October 1975 to late January 1976, go nowhere.
        For Each item In samples

            If item.Date >= CollectionStartDate AndAlso item.Date <= CollectionEndDate Then
                CollectionData.Add(item)
            End If

            If item.Date >= EnumStartDate AndAlso item.Date <= EnumEndDate Then
                EnumerableData.Add(item)
            End If

            If item.Date >= ListStartDate AndAlso item.Date <= ListEndDate Then
                ListData.Add(item)
            End If

            If item.Date >= LinkedListStartDate AndAlso item.Date <= LinkedListEndDate Then
                LinkedListData.AddLast(item)
            End If

            If item.Date >= QueueStartDate AndAlso item.Date <= QueueEndDate Then
                QueueData.Enqueue(item)
            End If

            If item.Date >= StackStartDate AndAlso item.Date <= StackEndDate Then
                StackData.Push(item)
            End If

        Next item
    End Sub

    Function CreateVolumeChart(data As IEnumerable) As UltraDataChart
        Dim chart As New UltraDataChart()
        chart.BackColor = System.Drawing.Color.White
        chart.PlotAreaBackground = New SolidColorBrush() With { _
        .Color = System.Drawing.Color.White _
        }
        chart.Dock = System.Windows.Forms.DockStyle.Fill
        chart.Width = 400
        chart.Height = 200
        chart.Padding = New Padding(0, 0, 20, 0)

        chart.Subtitle = My.Resources.StockVolume
        chart.VerticalZoomable = True
        chart.HorizontalZoomable = True

        ' Input already typed as Object() is used without copying; anything else is copied into a
        ' new array. The axis and the series share that array, so each category lines up with its
        ' value.
        Dim array As Object() = If(TryCast(data, Object()), data.Cast(Of Object)().ToArray())

        Dim xAxis = New CategoryXAxis() With { _
        .Label = "Date", _
        .DataSource = array, _
        .LabelLocation = AxisLabelsLocation.OutsideBottom _
        }
        AddHandler xAxis.FormatLabel, AddressOf OnAxisXFormatLabel

        Dim yAxis = New NumericYAxis() With { _
        .LabelExtent = 50, _
        .LabelHorizontalAlignment = Infragistics.Portable.Components.UI.HorizontalAlignment.Right _
        }
        AddHandler yAxis.FormatLabel, AddressOf OnAxisYFormatLabel

        ' The series reads each item's Volume property through ValueMemberPath.
        Dim vSeries = New AreaSeries() With { _
        .DataSource = array, _
        .ValueMemberPath = "Volume", _
        .XAxis = xAxis, _
        .YAxis = yAxis, _
        .IsHighlightingEnabled = True, _
        .IsTransitionInEnabled = False _
        }

        chart.Axes.Add(xAxis)
        chart.Axes.Add(yAxis)

        chart.Series.Add(vSeries)

        Return chart
    End Function

    Private Sub UpdateVolumeChart(data As IEnumerable)
        Dim array As Object() = If(TryCast(data, Object()), data.Cast(Of Object)().ToArray())

        Dim volumeSeries As Series = VolumeChart.Series.FirstOrDefault
        If Not volumeSeries Is Nothing Then
            volumeSeries.DataSource = array

            volumeSeries.RenderSeries(False)
        End If

        ' Axes(0) is the category axis because CreateVolumeChart adds it first. It gets the same
        ' array as the series so categories and values stay aligned, and both are re-rendered to
        ' show the new data.
        Dim xAxis As CategoryXAxis = TryCast(VolumeChart.Axes(0), CategoryXAxis)
        If Not xAxis Is Nothing Then
            xAxis.DataSource = array
            xAxis.RenderAxis()
        End If
    End Sub

End Class
