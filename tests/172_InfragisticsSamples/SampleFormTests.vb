' Checks a pivot-grid sample that feeds one flat data source to both the grid and a data selector.
' Run shows the form, pumps pending messages and hands each test the form and its data source.
' Handle calls the form's private event handlers by name through reflection, passing the grid's
' data source as sender and hand-built event args. That lets measure formatting, hierarchy
' captions, the custom budget aggregation and error reporting be checked one at a time. The form
' is always closed afterwards, even when an assertion fails.
Imports System.ComponentModel
Imports System.Reflection
Imports Infragistics.Olap
Imports Infragistics.Olap.FlatData
Imports Infragistics.Samples
Imports Infragistics.Win.UltraWinPivotGrid
Imports Xunit

Public Class SampleFormTests

    ''' <summary>
    ''' GetMethod looks only at non-public instance methods; a misspelt handler name returns
    ''' Nothing, so Invoke then fails with a NullReferenceException.
    ''' </summary>
    Private Shared Sub Handle(form As SampleForm, handler As String, e As EventArgs)
        GetType(SampleForm).GetMethod(handler, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form, New Object() {form.ultraPivotGrid1.DataSource, e})
    End Sub

    Private Shared Sub Run(test As Action(Of SampleForm, FlatDataSource))
        Dim form As New SampleForm()
        Try
            form.Show()
            ' Queued messages run before the test body, so work the form posts while showing has
            ' been processed.
            Application.DoEvents()
            test(form, DirectCast(form.ultraPivotGrid1.DataSource, FlatDataSource))
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub New_BindsGridAndSelectorToOneSourceOfAHundredRecords()
        Run(Sub(form, source)
                Assert.Same(source, form.OlapDataSelector1.DataSource)
                Assert.Equal(RowHeaderLayout.Compact, form.ultraPivotGrid1.RowHeaderLayout)
                Dim records = source.ItemsSource.Cast(Of SportsData)().ToList()
                Assert.Equal(100, records.Count)
                Assert.All(records, Sub(r)
                                        Assert.InRange(r.Budget, 10, 9999)
                                        Assert.InRange(r.Players, 1, 99)
                                        ' Every generated date must lie one to nine whole days
                                        ' after today.
                                        Assert.InRange((r.Date - DateTime.Today).Days, 1, 9)
                                        Assert.False(String.IsNullOrEmpty(r.Nation))
                                    End Sub)
                Assert.Equal("[SportsData].[Nation], [SportsData].[Date]", source.InitialSettings.Rows)
                Assert.Equal("[Measures].[Budget]", source.InitialSettings.Measures)
            End Sub)
    End Sub

    <Fact>
    Public Sub BudgetMeasure_IsShownInDollars_AndAggregatedByTheSample()
        Run(Sub(form, source)
                Dim budget As New MeasureDescriptor("Budget")
                ' The handler receives the descriptor inside the args and changes it in place, so
                ' the assertions read the same object back.
                Handle(form, "ds_InitializeMeasureDescriptor", New InitializeMeasureDescriptorEventArgs(budget))
                Assert.Equal("$#", budget.DisplayFormat)
                Assert.Equal(MeasureAggregation.Custom, budget.Aggregation)

                Dim players As New MeasureDescriptor("Players")
                Handle(form, "ds_InitializeMeasureDescriptor", New InitializeMeasureDescriptorEventArgs(players))
                ' A measure other than Budget keeps no display format and the default Sum
                ' aggregation.
                Assert.Null(players.DisplayFormat)
                Assert.Equal(MeasureAggregation.Sum, players.Aggregation)
            End Sub)
    End Sub

    <Fact>
    Public Sub AllMembers_AreNamedForNationCityAndSport_NotForDate()
        Run(Sub(form, source)
                Dim captions As New Dictionary(Of String, Object)
                For Each name In {"Nation", "City", "Sport", "Date"}
                    Dim hierarchy As New HierarchyDescriptor(TypeDescriptor.GetProperties(GetType(SportsData))(name))
                    Handle(form, "ds_InitializeHierarchyDescriptor", New InitializeHierarchyDescriptorEventArgs(hierarchy))
                    Dim provider = hierarchy.LevelDescriptors("all").MemberProvider
                    ' Calling the member provider with Nothing yields the caption of the "all"
                    ' member; a missing provider and a Nothing caption both end up as Nothing.
                    captions(name) = If(provider Is Nothing, Nothing, provider(Nothing))
                Next
                Assert.Equal("All Nations", captions("Nation"))
                Assert.Equal("All Cities", captions("City"))
                Assert.Equal("All Sports", captions("Sport"))
                Assert.Null(captions("Date"))
            End Sub)
    End Sub

    <Fact>
    Public Sub BudgetAggregation_IsTheMeanPerPlayer()
        Run(Sub(form, source)
                ' The expected value is total budget over total players: (100 + 300) / (5 + 50) =
                ' 400 / 55, about 7.27. That differs from the mean of the per-item ratios, (20 +
                ' 6) / 2 = 13.
                Dim items = New Object() {New SportsData() With {.Budget = 100, .Players = 5}, New SportsData() With {.Budget = 300, .Players = 50}}
                Dim e As New AggregateMeasureEventArgs(New MeasureDescriptor("Budget"), items)
                Handle(form, "ds_AggregateMeasure", e)
                Assert.True(e.Handled)
                Assert.Equal(400.0 / 55.0, CDbl(e.Value))
            End Sub)
    End Sub

    <Fact>
    Public Sub BudgetAggregation_IgnoresItemsThatAreNoRecords_AndLeavesOtherMeasures()
        Run(Sub(form, source)
                ' The string is not a SportsData, so only the one record counts: 300 / 3 = 100.
                Dim e As New AggregateMeasureEventArgs(New MeasureDescriptor("Budget"), New Object() {New SportsData() With {.Budget = 300, .Players = 3}, "not a record"})
                Handle(form, "ds_AggregateMeasure", e)
                Assert.Equal(100.0, CDbl(e.Value))

                Dim other As New AggregateMeasureEventArgs(New MeasureDescriptor("Players"), New Object() {New SportsData()})
                Handle(form, "ds_AggregateMeasure", other)
                ' For a measure other than Budget the handler leaves Handled False and Value
                ' Nothing, so the data source's own aggregation still applies.
                Assert.False(other.Handled)
                Assert.Null(other.Value)
            End Sub)
    End Sub

    <Fact>
    Public Sub ADataSourceError_IsShownWithItsReasonAsCaption()
        Run(Sub(form, source)
                Dim message As Form = Nothing
                Dim closeWhenShown As EventHandler = Nothing
                ' Idle fires while the window shown by the handler runs its message loop. The
                ' callback waits until a visible form other than the sample exists, records it,
                ' unhooks itself and closes it.
                closeWhenShown = Sub(s, e)
                                     message = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f IsNot form AndAlso f.Visible)
                                     If message Is Nothing Then Return
                                     RemoveHandler Application.Idle, closeWhenShown
                                     message.Close()
                                 End Sub
                AddHandler Application.Idle, closeWhenShown
                Try
                    Handle(form, "ds_DataSourceError", New DataSourceErrorEventArgs(DataSourceErrorReason.InitializeFailed, New InvalidOperationException("no cube")))
                Finally
                    ' The handler is removed again in case no window ever appeared or the call
                    ' threw; removing a handler that is no longer attached does nothing.
                    RemoveHandler Application.Idle, closeWhenShown
                End Try
                Assert.NotNull(message)
                ' The window's caption is the name of the DataSourceErrorReason value passed in.
                Assert.Equal("InitializeFailed", message.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub OnceInitialized_TheSampleAsksForTheHierarchies()
        Run(Sub(form, source)
                Application.DoEvents()
                ' Reads the data source's non-public GetHierarchiesAsyncCompleted field; a
                ' non-null value means some handler has been attached to it.
                Dim asked = GetType(FlatDataSource).GetField("GetHierarchiesAsyncCompleted", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(source)
                Assert.NotNull(asked)
            End Sub)
    End Sub

End Class
