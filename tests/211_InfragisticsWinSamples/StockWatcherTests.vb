' Tests frmMain and its StockWatcher end to end against FakeQuoteProxy, and tests AnalyzeData and
' StockQuoteData on their own. Most parts of the form are private, so Field reads them by
' reflection and Raise calls protected On... methods to simulate alert buttons, links and closing.
' Started shows the form, clicks Start and waits until the watcher's desktop alert has an open
' window, so each test using it begins with one alert on screen. Those tests call StopMe and Close
' in Finally so no timer or window carries into the next test.
Imports System.Net
Imports System.Reflection
Imports Infragistics.Win.Misc
Imports Infragistics.Win.Samples
Imports Infragistics.Win.UltraWinListView
Imports Xunit

Public Class StockWatcherTests

    ''' <summary>
    ''' Private and public instance members are both covered, so Field and Raise work whatever a
    ''' member's visibility.
    ''' </summary>
    Private Const Instance As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public

    ''' <summary>
    ''' GetField returns Nothing for an unknown name, so a renamed field surfaces here as a
    ''' NullReferenceException.
    ''' </summary>
    Private Shared Function Field(target As Object, name As String) As Object
        Return target.GetType().GetField(name, Instance).GetValue(target)
    End Function

    Private Shared Function StartStop(form As frmMain) As UltraButton
        Return DirectCast(Field(form, "_cmdStartStop"), UltraButton)
    End Function

    Private Shared Function Symbol(form As frmMain) As TextBox
        Return DirectCast(Field(form, "_txtSymbol"), TextBox)
    End Function

    Private Shared Function Watcher(form As frmMain) As StockWatcher
        Return DirectCast(Field(form, "stockWatcher"), StockWatcher)
    End Function

    Private Shared Function AlertOf(watcher As StockWatcher) As UltraDesktopAlert
        Return DirectCast(Field(watcher, "_desktopAlert"), UltraDesktopAlert)
    End Function

    Private Shared Function OpenWindows(alert As UltraDesktopAlert) As List(Of UltraDesktopAlertWindowInfo)
        Return DirectCast(Field(alert, "openWindows"), List(Of UltraDesktopAlertWindowInfo))
    End Function

    Private Shared Sub Raise(sender As Object, method As String, e As EventArgs)
        sender.GetType().GetMethod(method, Instance).Invoke(sender, New Object() {e})
    End Sub

    ''' <summary>
    ''' Polls every 20 ms for at most 20 seconds, pumping messages so the form's timers and handlers
    ''' can run on this thread. The final Assert reports a timeout plainly instead of a later cast
    ''' or Single failure.
    ''' </summary>
    Private Shared Sub WaitFor(condition As Func(Of Boolean))
        Dim limit = DateTime.Now.AddSeconds(20)
        While Not condition() AndAlso DateTime.Now < limit
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
        Assert.True(condition(), "timed out")
    End Sub

    Private Shared Function Started(proxy As FakeQuoteProxy) As frmMain
        Dim form As New frmMain()
        form.Show()
        Application.DoEvents()
        ' Clicking Start creates the watcher synchronously, as the next assertion shows. The alert
        ' window appears only later, hence the wait.
        StartStop(form).PerformClick()
        Assert.NotNull(Watcher(form))
        WaitFor(Function() AlertOf(Watcher(form)) IsNot Nothing AndAlso OpenWindows(AlertOf(Watcher(form))).Count > 0)
        Return form
    End Function

    <Fact>
    Public Sub SymbolText_EnablesTheStartButtonOnlyWhenNotEmpty()
        Dim form As New frmMain()
        Try
            form.Show()
            Symbol(form).Text = ""
            Assert.False(StartStop(form).Enabled)
            Symbol(form).Text = "IBM"
            Assert.True(StartStop(form).Enabled)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Start_AsksTheServiceForTheSymbol_AndShowsTheQuoteInADesktopAlert()
        Using proxy As New FakeQuoteProxy()
            Dim form = Started(proxy)
            Try
                ' Once started, the button reads Stop, the symbol box is locked and the form
                ' minimizes itself.
                Assert.Equal("Stop", StartStop(form).Text)
                Assert.False(Symbol(form).Enabled)
                Assert.Equal(FormWindowState.Minimized, form.WindowState)
                Dim watcher = StockWatcherTests.Watcher(form)
                Dim window = OpenWindows(AlertOf(watcher)).Single()
                Assert.Equal("Stock Watcher", window.Caption)
                Assert.Contains("Microsoft Corporation", window.Text)
                Assert.Contains("High: $25.20", window.Text)
                Assert.Contains("http://www.webservicex.net", window.FooterText)
                ' One request gives one history entry. Its price is the Last element of the
                ' default quote, "25.20", parsed as a decimal.
                Assert.Equal(1, watcher.DataHistory.Count)
                Assert.Equal(25.2D, watcher.DataHistory(0).CurrentPrice)
                Assert.False(watcher.WebServiceUnavailable)
                Assert.Equal(1, proxy.RequestCount)
            Finally
                form.StopMe()
                form.Close()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub Start_WithTheServiceUnreachable_ShowsTheUnavailableAlertWithoutTheHistoryButton()
        ' A listener is started only to obtain a free port and is then stopped, so connections to
        ' that port are refused and the service looks unreachable without a FakeQuoteProxy. The
        ' earlier default proxy is put back in Finally.
        Dim previous = WebRequest.DefaultWebProxy
        Dim closed As New Sockets.TcpListener(IPAddress.Loopback, 0)
        closed.Start()
        Dim port = DirectCast(closed.LocalEndpoint, IPEndPoint).Port
        closed.Stop()
        WebRequest.DefaultWebProxy = New WebProxy("http://127.0.0.1:" & port)
        Dim form = Started(Nothing)
        Try
            Dim watcher = StockWatcherTests.Watcher(form)
            Assert.True(watcher.WebServiceUnavailable)
            Dim window = OpenWindows(AlertOf(watcher)).Single()
            ' In the unavailable case only the no_more button is visible, with no history button,
            ' and the text says when the watcher will try again.
            Assert.Equal({"no_more"}, window.VisibleAlertButtons.Select(Function(b) b.Key).ToArray())
            Assert.Contains("Trying again in 1 minute(s).", window.Text)
            Assert.Empty(watcher.DataHistory)
        Finally
            form.StopMe()
            form.Close()
            WebRequest.DefaultWebProxy = previous
        End Try
    End Sub

    <Fact>
    Public Sub StopButton_StopsWatching_AndRestoresTheForm()
        Using proxy As New FakeQuoteProxy()
            Dim form = Started(proxy)
            Try
                ' The timer is captured before stopping because the form drops its watcher
                ' reference on Stop, as the Null assertion shows.
                Dim timer = DirectCast(Field(Watcher(form), "_timer"), Timer)
                StartStop(form).PerformClick()
                Assert.Null(Watcher(form))
                Assert.False(timer.Enabled)
                Assert.Equal("Start", StartStop(form).Text)
                Assert.True(Symbol(form).Enabled)
                Assert.Equal(FormWindowState.Normal, form.WindowState)
            Finally
                form.StopMe()
                form.Close()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub AlertWindow_ShowsTheQuote_AndItsNoMoreButtonStopsWatching()
        Using proxy As New FakeQuoteProxy()
            Dim form = Started(proxy)
            Try
                ' The alert window is a real Form holding the quote label and buttons. The
                ' buttons' Text values are the alert button keys, in the order no_more then
                ' data_history.
                Dim info = OpenWindows(AlertOf(StockWatcherTests.Watcher(form))).Single()
                Dim window = DirectCast(info.DesktopAlertWindow, Form)
                Assert.True(window.Visible)
                Assert.Contains(window.Controls.OfType(Of Label)(), Function(l) l.Text.Contains("Microsoft Corporation (MSFT)"))
                Assert.Equal({"no_more", "data_history"}, window.Controls.OfType(Of Button)().Select(Function(b) b.Text).ToArray())
                ' Clicking the real no_more button stops watching, resets the Start button and
                ' disposes the alert window.
                window.Controls.OfType(Of Button)().Single(Function(b) b.Text = "no_more").PerformClick()
                Assert.Null(StockWatcherTests.Watcher(form))
                Assert.Equal("Start", StartStop(form).Text)
                Assert.True(window.IsDisposed)
            Finally
                form.StopMe()
                form.Close()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub NoMoreButton_StopsTheWatcherAndTheForm()
        Using proxy As New FakeQuoteProxy()
            Dim form = Started(proxy)
            Try
                Dim watcher = StockWatcherTests.Watcher(form)
                Dim alert = AlertOf(watcher)
                Dim window = OpenWindows(alert).Single()
                ' Raising OnAlertButtonClicked directly runs the alert's button handling without
                ' going through the window. It must stop the timer, clear the form's watcher and
                ' close the alert.
                Raise(alert, "OnAlertButtonClicked", New AlertButtonClickedEventArgs(window, alert.AlertButtons("no_more")))
                Assert.False(DirectCast(Field(watcher, "_timer"), Timer).Enabled)
                Assert.Null(StockWatcherTests.Watcher(form))
                Assert.Equal("Start", StartStop(form).Text)
                Assert.False(alert.IsOpen(window))
            Finally
                form.StopMe()
                form.Close()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub DataHistoryButton_ShowsTheQuotesInAList_AndKeepsTheAlertOpen()
        Using proxy As New FakeQuoteProxy()
            Dim form = Started(proxy)
            Try
                Dim watcher = StockWatcherTests.Watcher(form)
                Dim alert = AlertOf(watcher)
                Dim window = OpenWindows(alert).Single()
                Raise(alert, "OnAlertButtonClicked", New AlertButtonClickedEventArgs(window, alert.AlertButtons("data_history")))
                Dim history = DirectCast(Field(watcher, "dataHistoryForm"), frmDataHistory)
                Try
                    Assert.True(history.Visible)
                    Assert.True(alert.IsOpen(window))
                    Assert.Equal("Data History: Microsoft Corporation (MSFT)", history.Text)
                    Assert.Equal(UltraListViewStyle.Details, history.UltraListView1.View)
                    Assert.Equal(4, history.UltraListView1.SubItemColumns.Count)
                    Assert.Equal(1, history.UltraListView1.Items.Count)
                    ' The first subitem column holds the price, 25.20 from the fake quote.
                    Assert.Equal(25.2D, CDec(history.UltraListView1.Items(0).SubItems(history.UltraListView1.SubItemColumns(0)).Value))

                    ' While the history is on screen the alert does not close by itself.
                    Dim closing As New DesktopAlertClosingEventArgs(window, DesktopAlertCloseReason.AutoClose)
                    Raise(alert, "OnDesktopAlertClosing", closing)
                    Assert.True(closing.Cancel)
                Finally
                    ' Closing the history form must clear the watcher's dataHistoryForm field. It
                    ' is closed in Finally so a failed assertion still closes it.
                    history.Close()
                End Try
                Assert.Null(Field(watcher, "dataHistoryForm"))
            Finally
                form.StopMe()
                form.Close()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub FooterLink_OpensAndKeepsTheAlert_OtherLinksDoNotOpen()
        Using proxy As New FakeQuoteProxy()
            Dim form = Started(proxy)
            Try
                Dim alert = AlertOf(Watcher(form))
                Dim window = OpenWindows(alert).Single()
                ' Each args object gets its own LinkClickedArgs, whose OpenLink the handling sets.
                ' For the footer link it is True and CloseWindow stays False; for the caption link
                ' it is False.
                Dim footer As New DesktopAlertLinkClickedEventArgs(window, DesktopAlertLinkType.Footer) With {.LinkClickedArgs = New Infragistics.Win.FormattedLinkLabel.LinkClickedEventArgs()}
                Raise(alert, "OnDesktopAlertLinkClicked", footer)
                Assert.True(footer.LinkClickedArgs.OpenLink)
                Assert.False(footer.CloseWindow)

                Dim caption As New DesktopAlertLinkClickedEventArgs(window, DesktopAlertLinkType.Caption) With {.LinkClickedArgs = New Infragistics.Win.FormattedLinkLabel.LinkClickedEventArgs()}
                Raise(alert, "OnDesktopAlertLinkClicked", caption)
                Assert.False(caption.LinkClickedArgs.OpenLink)
            Finally
                form.StopMe()
                form.Close()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub CloseButton_AsksFirst_AndCancelKeepsTheAlertOpen()
        Using proxy As New FakeQuoteProxy()
            Dim form = Started(proxy)
            ' OnDesktopAlertClosing shows a confirmation and does not return until it is closed.
            ' This WinForms timer keeps ticking inside that modal loop every 100 ms: it records
            ' the title of every open form other than the main one and closes it, which the test
            ' treats as cancelling.
            Dim closer As New Timer With {.Interval = 100}
            Dim asked As String = Nothing
            AddHandler closer.Tick, Sub()
                                        For Each open In Application.OpenForms.Cast(Of Form)().Where(Function(f) f IsNot form).ToList()
                                            asked = open.Text
                                            open.Close()
                                        Next
                                    End Sub
            Try
                Dim alert = AlertOf(Watcher(form))
                Dim window = OpenWindows(alert).Single()
                closer.Start()
                Raise(alert, "OnDesktopAlertClosing", New DesktopAlertClosingEventArgs(window, DesktopAlertCloseReason.CloseButtonClicked))
                Assert.Equal("Stock Watcher", asked)
                Assert.True(alert.IsOpen(window))
                Assert.NotNull(Watcher(form))
            Finally
                closer.Stop()
                form.StopMe()
                form.Close()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub AlertCriteria_DecideWhichPriceChangesAlert()
        ' A watcher built directly, without the form. AnalyzeData is private and is invoked by
        ' reflection with a quote made by QuoteXml, so the watcher keeps its previous price
        ' between calls.
        Dim watcher As New StockWatcher("MSFT", 1, Nothing, ScreenPosition.BottomRight, True)
        Dim analyze = Function(last As String, high As String, low As String) DirectCast(GetType(StockWatcher).GetMethod("AnalyzeData", Instance).Invoke(watcher, {New StockQuoteData(FakeQuoteProxy.QuoteXml("MSFT", "M", last, high, low, "1"))}), StockWatcherAlertType)

        ' The first quote counts as a change because there is no previous price to compare with.
        Assert.Equal(StockWatcherAlertType.Changed, analyze("10", "12", "9"))
        ' The same price again gives no alert.
        Assert.Equal(StockWatcherAlertType.None, analyze("10", "12", "9"))

        ' With NewLowOrHigh, a last price equal to the day's high gives NewHigh and one equal to
        ' the low gives NewLow. A last of 11, between 9 and 12, gives None.
        watcher.AlertCriteria = StockWatcherAlertCriteria.NewLowOrHigh
        Assert.Equal(StockWatcherAlertType.NewHigh, analyze("12", "12", "9"))
        Assert.Equal(StockWatcherAlertType.NewLow, analyze("9", "12", "9"))
        Assert.Equal(StockWatcherAlertType.None, analyze("11", "12", "9"))

        watcher.AlertCriteria = StockWatcherAlertCriteria.ThresholdExceeded
        watcher.LowThreshold = 5
        watcher.HighThreshold = 20
        ' A last price of 21 is above HighThreshold 20, and a last price of 4 is below
        ' LowThreshold 5.
        Assert.Equal(StockWatcherAlertType.HighThresholdExceeded, analyze("21", "21", "9"))
        Assert.Equal(StockWatcherAlertType.LowThresholdExceeded, analyze("4", "21", "4"))
        ' A price equal to a threshold does not exceed it.
        Assert.Equal(StockWatcherAlertType.None, analyze("20", "21", "4"))
    End Sub

    <Fact>
    Public Sub QuoteData_ReadsTheServicesXml_AndSkipsWhatDoesNotParse()
        ' High gets an unparseable string to show that a failed field stays at its default 0 while
        ' the other fields still parse. An empty string gives CurrentPrice 0 rather than an
        ' exception.
        Dim data As New StockQuoteData(FakeQuoteProxy.QuoteXml("IBM", "International Business Machines", "120.50", "not a number", "119.00", "42"))
        Assert.Equal("IBM", data.Symbol)
        Assert.Equal("International Business Machines", data.Name)
        Assert.Equal(120.5D, data.CurrentPrice)
        Assert.Equal(0D, data.High)
        Assert.Equal(119D, data.Low)
        Assert.Equal(42, data.Volume)
        ' Date and Time are combined into a single DateTime, with the 4:00pm text read as hour 16.
        Assert.Equal(New Date(2026, 1, 2, 16, 0, 0), data.DateTime)
        ' ToString puts the symbol before the last price.
        Assert.Equal("IBM: 120.50", data.ToString())
        Assert.Equal(0D, New StockQuoteData("").CurrentPrice)
    End Sub

End Class
