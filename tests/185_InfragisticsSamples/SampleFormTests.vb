' Tests of the volume chart sample, whose combo picks one of six collection types to chart.
' OpenForm inherits SampleForm only to make its protected chart and collection members public; Run
' shows one and passes it with the cmbDataTypes combo, and Shown reads back the points bound to
' the chart's first series. The tests compare those points with the collection the selected row
' names and check the year ranges each collection reports.
Imports Infragistics.Extension.Models
Imports Infragistics.Samples
Imports Infragistics.Win.DataVisualization
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinGrid
Imports Xunit

Public Class SampleFormTests

    ' Opens the form's protected chart and collections to the tests.
    Private Class OpenForm
        Inherits SampleForm

        ''' <summary>
        ''' Each property just returns the inherited member, so the tests read the same objects the
        ''' form charts.
        ''' </summary>
        Public ReadOnly Property Chart As UltraDataChart
            Get
                Return VolumeChart
            End Get
        End Property

        Public ReadOnly Property Collection As CollectionData
            Get
                Return CollectionData
            End Get
        End Property

        Public ReadOnly Property List As ListData
            Get
                Return ListData
            End Get
        End Property

        Public ReadOnly Property Stack As StackData
            Get
                Return StackData
            End Get
        End Property

        Public ReadOnly Property Queue As QueueData
            Get
                Return QueueData
            End Get
        End Property
    End Class

    Private Shared Sub Run(ByVal check As Action(Of OpenForm, UltraCombo))
        Dim form As New OpenForm()
        Try
            form.Show()
            check(form, DirectCast(form.Controls.Find("cmbDataTypes", True).Single(), UltraCombo))
        Finally
            form.Close()
        End Try
    End Sub

    Private Shared Function Shown(ByVal form As OpenForm) As DataStockPoint()
        ' The series' DataSource is cast to IEnumerable and copied into an array, so Assert.Equal
        ' can compare it element by element with a collection's own array.
        Return DirectCast(form.Chart.Series(0).DataSource, IEnumerable).Cast(Of DataStockPoint)().ToArray()
    End Function

    <Fact>
    Public Sub Load_ListsTheSixCollectionsAndShowsTheFirst()
        Run(Sub(form, combo)
                Assert.Equal(6, combo.Rows.Count)
                Assert.Equal("EnumerableData", combo.Text)
                Assert.Equal(New DateTime(1900, 1, 31), Shown(form).First().Date)
                Assert.Equal("Volume", DirectCast(form.Chart.Series(0), AreaSeries).ValueMemberPath)
            End Sub)
    End Sub

    <Fact>
    Public Sub PickingACollection_ShowsItsPointsInTheChart()
        Run(Sub(form, combo)
                ' Selecting row 2 switches the combo to ListData and the chart to the list's
                ' points; row 4 switches the chart to the queue's.
                combo.SelectedRow = combo.Rows(2)
                Assert.Equal("ListData", combo.Text)
                Assert.Equal(form.List.ToArray(), Shown(form))
                combo.SelectedRow = combo.Rows(4)
                Assert.Equal(form.Queue.ToArray(), Shown(form))
            End Sub)
    End Sub

    <Fact>
    Public Sub Bands_FillEachCollectionWithItsYears()
        Run(Sub(form, combo)
                ' The expected ranges are the strings the collections report, taken as they are.
                Assert.Equal("1920 - 1929", form.Collection.DateRange)
                Assert.Equal("1929 - 1940", form.List.DateRange)
                Assert.Equal("1990 - 1976", form.Stack.DateRange)
                Assert.Equal(New DateTime(1945, 1, 31), form.Queue.First().Date)
            End Sub)
    End Sub

    <Fact>
    Public Sub ResetZoom_ResetsTheChartsZoom()
        Run(Sub(form, combo)
                ' A vertical scale of 0.5 is set by hand first, so the reset is seen to restore
                ' 1.0.
                form.Chart.WindowScaleVertical = 0.5
                DirectCast(form.Controls.Find("btnReset", True).Single(), UltraButton).PerformClick()
                Assert.Equal(1.0, form.Chart.WindowScaleVertical)
            End Sub)
    End Sub

    <Fact>
    Public Sub DateRange_OfAnEmptyLinkedListThrows()
        ' A LinkedListData with no points is expected to throw NullReferenceException when its
        ' DateRange is read.
        Assert.Throws(Of NullReferenceException)(Function() New LinkedListData().DateRange)
    End Sub

    ' A view bound through INotifyCollectionChanged hears of an added point.
    <Fact>
    Public Sub EnumerableDataNotifiesThroughItsInterface()
        Dim data As New EnumerableData()
        Dim raised As Integer = 0
        ' The handler is attached through the INotifyCollectionChanged interface, and a single Add
        ' must raise the event exactly once.
        AddHandler DirectCast(data, System.Collections.Specialized.INotifyCollectionChanged).CollectionChanged, Sub(s, e) raised += 1
        data.Add(New DataStockPoint())
        Assert.Equal(1, raised)
    End Sub

End Class
