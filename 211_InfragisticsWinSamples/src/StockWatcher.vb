''' <summary>
''' Provides stock watching capabilities - a timer is used to monitor a specific stock symbol and when a change is detected,
''' a notification is shown and updated data is captured for later viewing.
''' </summary>
Public Class StockWatcher
    Implements IDisposable

#Region "Member Data"

    ''' <summary>
    ''' Compared against the quote's symbol only through the proxy created in OnTimerTick; the
    ''' watcher never changes it after construction.
    ''' </summary>
    Private symbol As String = String.Empty
    ''' <summary>
    ''' Holds milliseconds once the constructor has run, because the constructor always replaces
    ''' this initial value.
    ''' </summary>
    Private pollingFrequency As Integer = 60

    Private WithEvents timer As System.Windows.Forms.Timer = Nothing
    Private WithEvents stockQuote As StockQuoteWebProxy = Nothing
    ''' <summary>
    ''' Taken just before each request, so the next interval can subtract the time spent waiting for
    ''' the reply and showing the alert.
    ''' </summary>
    Private lastRequestTimeStamp As Date = DateTime.MinValue
    ''' <summary>
    ''' Starts at 0, so the first quote with a nonzero price always counts as a change.
    ''' </summary>
    Private lastPrice As Decimal
    ''' <summary>
    ''' Defaults to 0, so with ThresholdExceeded and no thresholds set, no price can fall below it.
    ''' </summary>
    Private _lowThreshold As Decimal
    ''' <summary>
    ''' Defaults to 0, so with ThresholdExceeded and no thresholds set, every positive price counts
    ''' as exceeding it.
    ''' </summary>
    Private _highThreshold As Decimal
    Private _alertCriteria As StockWatcherAlertCriteria = StockWatcherAlertCriteria.AnyChange
    Private WithEvents desktopAlert As Misc.UltraDesktopAlert = Nothing
    Private owningForm As frmMain = Nothing
    Private dataHistoryForm As frmDataHistory = Nothing

    Private _iconManager As IconManager = Nothing
    Private _soundManager As SoundManager = Nothing

    Private maintainHistory As Boolean = True
    Private _dataHistory As List(Of StockQuoteData) = Nothing

    Private _webServiceUnavailable As Boolean = False

    Private screenPosition As Misc.ScreenPosition = Misc.ScreenPosition.BottomRight

#End Region 'Member Data

#Region "Constructor"

    ''' <summary>
    ''' Initializes a new <b>StockWatcher</b>
    ''' </summary>
    ''' <param name="symbol">The symbol to watch.</param>
    ''' <param name="pollingFrequency">The polling frequency in minutes.</param>
    ''' <param name="owningForm">The form to which the watcher belongs.</param>
    ''' <param name="screenPosition">The position in the screen to show the desktop alert</param>
    ''' <param name="maintainHistory">A boolean value specifying whether to keep the history of changes data.</param>
    Public Sub New(ByVal symbol As String,
                   ByVal pollingFrequency As Integer,
                   ByVal owningForm As frmMain,
                   ByVal screenPosition As Misc.ScreenPosition,
                   ByVal maintainHistory As Boolean)

        Me.symbol = symbol
        Me.owningForm = owningForm
        Me.maintainHistory = maintainHistory
        Me.screenPosition = screenPosition

        ' Clamp to 1..60 minutes, then convert to milliseconds. For example, 0 becomes 1 minute
        ' (60000 ms), 5 becomes 300000 ms, and 90 becomes 60 minutes (3600000 ms).
        pollingFrequency = Math.Max(pollingFrequency, 1)
        pollingFrequency = Math.Min(pollingFrequency, 60)
        Me.pollingFrequency = pollingFrequency * 60000

        Me._iconManager = IconManager.Instance
        Me._soundManager = SoundManager.Instance

        ToolTip.ShowAlways = DefaultableBoolean.True
    End Sub

#End Region 'Constructor

#Region "Properties"

    ''' <summary>
    ''' Gets/sets the type of price changes used to detect stock status and fire an alert.
    ''' </summary>
    ''' <remarks>
    ''' <p class="body">When a <b>StockWatcher</b> is polling for stock values on its configured update interval, this property dictates how this data is used for purposes of alerting the user. Modifying this property has no affect on the polling interval or what data is being requested - only how the data is used to fire alerts.</p>
    ''' <p class="body">The <see cref="StockWatcherAlertCriteria.AnyChange"/> option will treat any change in the last returned price from the price that was returned on the previous request. This is the default value.</p>
    ''' <p class="body">The <see cref="StockWatcherAlertCriteria.NewLowOrHigh"/> option will only cause an alert when the last returned price equals the day's low or the day's high.</p>
    ''' <p class="body">The <see cref="StockWatcherAlertCriteria.ThresholdExceeded"/> option uses the <see cref="HighThreshold"/> and <see cref="LowThreshold"/> to determine if the last returned price has exceeded either of these values.</p>
    ''' <seealso cref="HighThreshold"/>
    ''' <seealso cref="LowThreshold"/>
    ''' </remarks>
    Public Property AlertCriteria() As StockWatcherAlertCriteria
        Get
            Return Me._alertCriteria
        End Get
        Set(ByVal value As StockWatcherAlertCriteria)
            Me._alertCriteria = value
        End Set
    End Property

    ''' <summary>
    ''' Gets/sets the lower threshold value to use as the value used when the <see cref="AlertCriteria"/> is set to <see cref="StockWatcherAlertCriteria.ThresholdExceeded"/>.
    ''' </summary>
    Public Property LowThreshold() As Decimal
        Get
            Return Me._lowThreshold
        End Get
        Set(ByVal value As Decimal)
            Me._lowThreshold = value
        End Set
    End Property

    ''' <summary>
    ''' Gets/sets the higher threshold value to use as the value used when the <see cref="AlertCriteria"/> is set to <see cref="StockWatcherAlertCriteria.ThresholdExceeded"/>.
    ''' </summary>
    Public Property HighThreshold() As Decimal
        Get
            Return Me._highThreshold
        End Get
        Set(ByVal value As Decimal)
            Me._highThreshold = value
        End Set
    End Property

    ''' <summary>
    ''' Gets the list of data history returned as a result of refreshes at the given interval.
    ''' </summary>
    ''' <remarks>
    ''' <p class="body">This property allow you to review the historic data that has been returned from the web service. A <see cref="List(Of StockQuoteData)"/> will be maintained with each new instance of <see cref="StockQuoteData"/> that is returned from the web service.</p>
    ''' </remarks>
    Public ReadOnly Property DataHistory() As List(Of StockQuoteData)
        Get
            If (Me._dataHistory Is Nothing) Then
                Me._dataHistory = New List(Of StockQuoteData)
            End If

            Return Me._dataHistory
        End Get
    End Property

    ''' <summary>
    ''' Gets whether the service that is providing the data is currently unavailable
    ''' </summary>
    Public ReadOnly Property WebServiceUnavailable() As Boolean
        Get
            Return Me._webServiceUnavailable
        End Get
    End Property

#End Region 'Properties

#Region "Methods"

    ''' <summary>
    ''' Starts monitoring the stock value
    ''' </summary>
    Public Sub Start()
        If (Me.timer Is Nothing) Then
            Me.timer = New System.Windows.Forms.Timer
            ' The first tick comes after 100 ms, so the first quote is requested almost at once.
            ' Every later interval is set when a request completes.
            Me.timer.Interval = 100
            AddHandler Me.timer.Tick, New System.EventHandler(AddressOf Me.OnTimerTick)
        End If

        ' Restarting keeps whatever interval was last assigned, so a restart after a stop waits
        ' that interval before the next request.
        Me.timer.Start()
    End Sub

    ''' <summary>
    ''' Stops monitoring the stock value.
    ''' </summary>
    Public Sub StopMe()
        If (Me.timer IsNot Nothing) Then
            ' OnGetQuoteCompleted checks Enabled, so a reply that arrives after this point is
            ' dropped and the timer is not restarted.
            Me.timer.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Initiates an asynchronous call to the getQuote web service
    ''' </summary>
    Private Sub OnTimerTick(ByVal sender As Object, ByVal e As EventArgs)
        ' The first tick creates the proxy and always sends a request. Later ticks send nothing
        ' while a request is still pending or while the history form is open, so DataHistory does
        ' not grow while it is on screen.
        If (Me.stockQuote Is Nothing) Then
            Me.stockQuote = New StockQuoteWebProxy(Me.symbol)
            AddHandler Me.stockQuote.QuoteCompleted, New QuoteCompletedHandler(AddressOf OnGetQuoteCompleted)
        ElseIf (Me.stockQuote.RequestPending OrElse Not (Me.dataHistoryForm Is Nothing)) Then
            Exit Sub
        End If

        ' Stamp the time before sending so the elapsed time includes the round trip.
        Me.lastRequestTimeStamp = DateTime.Now
        Me.stockQuote.GetQuoteAsync()
    End Sub

    ''' <summary>
    ''' Callback for the asynchronous call to the getQuote web service
    ''' </summary>
    ''' <param name="sender">Object firing the event.</param>
    ''' <param name="e">Arguments to the QuoteCompleted event.</param>
    Private Sub OnGetQuoteCompleted(ByVal sender As Object, ByVal e As QuoteCompletedEventArgs)
        ' Once the timer is stopped, the result is discarded without being stored or alerted.
        If (Me.timer.Enabled = False) Then Exit Sub

        Dim quoteException As Exception = e.Exception
        Dim data As StockQuoteData = e.Data

        ' Availability depends only on whether an exception came back, and it clears on the next
        ' successful reply.
        Me._webServiceUnavailable = (Not quoteException Is Nothing)

        ' manage this situation differently
        If (Me._webServiceUnavailable) Then
            ' Data may be Nothing here; Notify does not read it for this alert type.
            Me.Notify(StockWatcherAlertType.WebServiceUnavailable, data)

            ' continue to the refresh, waiting the full polling interval
            Me.timer.Interval = Me.pollingFrequency

            ' The timer is left running on this path, so the retry comes one full interval later.
            ' No history entry is added for a failed request.
            Exit Sub
        End If

        ' Stopped while the alert is built and shown, then restarted with a recomputed interval
        ' below.
        Me.timer.Stop()

        ' maintain data history if desired. Note this is a list that keeps growing so
        ' you need more judgement about how to implement something like this in a 
        ' real app, but this is just a sample.
        If (Me.maintainHistory) Then
            ' Every successful quote is stored, including ones whose price did not change.
            Me.DataHistory.Add(data)
        End If

        ' Analyze the data to see if we need to display a notification.
        Dim alertType As StockWatcherAlertType = Me.AnalyzeData(data)

        ' Show the notification if we need to.
        Me.Notify(alertType, data)

        ' continue to the next refresh. Get the difference between the time
        ' this polling interval specifies and the time it takes between requests. 
        ' We'll use this as our timer interval.
        Dim ts As TimeSpan = DateTime.Now.Subtract(Me.lastRequestTimeStamp)
        ' Wait the remainder of the polling interval, but at least one second. For example, with a
        ' 300000 ms interval and 2500 ms elapsed, the wait is 297500 ms. If 301000 ms have
        ' elapsed, the wait is 1000 ms.
        Dim timerInterval As Integer = Math.Max(1000, Me.pollingFrequency - CInt(ts.TotalMilliseconds))

        Me.timer.Interval = timerInterval
        Me.timer.Start()
    End Sub

    ''' <summary>
    ''' Analyzes the data based on the AlertCriteria setting and determines whether a notification needs to be shown. Returns None if no notification needs to be displayed.
    ''' </summary>
    ''' <param name="data">StockQuoteData to analyze.</param>
    Private Function AnalyzeData(ByVal data As StockQuoteData) As StockWatcherAlertType
        If (data Is Nothing) Then
            Return StockWatcherAlertType.None
        End If

        ' An unchanged price returns None under every criterion, so a threshold that is still
        ' exceeded alerts again only when the price moves.
        Dim alertType As StockWatcherAlertType = StockWatcherAlertType.None

        ' If there is no change in price, don't do any further checks.
        If data.CurrentPrice = Me.lastPrice Then
            Return alertType
        End If

        ' remember this value
        Me.lastPrice = data.CurrentPrice

        ' determine whether we need to generate an event
        Select Case Me.AlertCriteria
            Case StockWatcherAlertCriteria.AnyChange

                ' If we get to this point in the logic, then we have changed, regardless
                ' of whether it went up or down.
                alertType = StockWatcherAlertType.Changed

            Case StockWatcherAlertCriteria.NewLowOrHigh
                ' Equality with the day's high or low is what counts, not a move beyond it. The
                ' high is checked first, so when High = Low = CurrentPrice the alert is NewHigh.
                Dim isLow As Boolean = (data.CurrentPrice = data.Low)

                If (data.CurrentPrice = data.High) Then
                    alertType = StockWatcherAlertType.NewHigh
                ElseIf (isLow) Then
                    alertType = StockWatcherAlertType.NewLow
                Else
                    alertType = StockWatcherAlertType.None
                End If


            Case StockWatcherAlertCriteria.ThresholdExceeded
                ' Comparisons are strict, so a price equal to a threshold raises no alert. The
                ' high threshold is tested first, so if LowThreshold > HighThreshold a price
                ' meeting both reports HighThresholdExceeded.
                Dim isLow As Boolean = (data.CurrentPrice < Me.LowThreshold)

                If (data.CurrentPrice > Me.HighThreshold) Then
                    alertType = StockWatcherAlertType.HighThresholdExceeded
                ElseIf (isLow) Then
                    alertType = StockWatcherAlertType.LowThresholdExceeded
                Else
                    alertType = StockWatcherAlertType.None
                End If
        End Select

        Return alertType
    End Function

    ''' <summary>
    ''' Displays a desktop alert.
    ''' </summary>
    Private Sub Notify(ByVal alertType As StockWatcherAlertType, ByVal data As StockQuoteData)
        ' no need to show a window for no changes
        If (alertType = StockWatcherAlertType.None) Then Exit Sub

        ' Create the desktop alert if it not already created
        '
        If (Me.desktopAlert Is Nothing) Then
            '
            '#Initialize_DesktopAlert
            ' <snippet_os>
            Me.desktopAlert = New Misc.UltraDesktopAlert(owningForm.Components)

            ' Set the display style to Office2007
            Me.desktopAlert.Style = Misc.DesktopAlertStyle.Office2007

            Me.desktopAlert.CaptionAreaAppearance.Image = Me._iconManager.GetBitmap(IconName.App_16)

            ' <snippet_close>
            ' Set up the close button image. Calls the GetStyle on the Runtime StyleCollections for the close button role
            ' to set up the designated role's image.
            Dim styleLibrary As New AppStyling.Runtime.ApplicationStyleLibrary()
            Dim runtimeStyle As AppStyling.Runtime.StyleSetSettings = styleLibrary.StyleSets.Add("Default")
            Dim closeBitmap As System.Drawing.Image = Me._iconManager.GetBitmap(IconName.Exit_16)

            ' Close button state is normal by default, but it must be set for each state used.
            DirectCast(runtimeStyle.RoleStyles.GetStyle("DesktopAlertCloseButton", True).States.GetState(AppStyling.RoleState.Normal, True), AppStyling.Runtime.AppearanceSettings).Appearance.Image = closeBitmap
            DirectCast(runtimeStyle.RoleStyles.GetStyle("DesktopAlertCloseButton", True).States.GetState(AppStyling.RoleState.Pressed, True), AppStyling.Runtime.AppearanceSettings).Appearance.Image = closeBitmap
            DirectCast(runtimeStyle.RoleStyles.GetStyle("DesktopAlertCloseButton", True).States.GetState(AppStyling.RoleState.HotTracked, True), AppStyling.Runtime.AppearanceSettings).Appearance.Image = closeBitmap

            ' This runs only when the first alert is created; later alerts reuse these settings.
            styleLibrary.UpdateStyleManager()
            ' <snippet_reset>
            ' Turn off the default border color of the image area
            Me.desktopAlert.MainImageAreaBorderColor = System.Drawing.Color.Transparent

            Me.desktopAlert.TextAppearance.TextHAlign = Infragistics.Win.HAlign.Left

            ' Add buttons
            Dim buttons As Misc.DesktopAlertButtonsCollection = Me.desktopAlert.AlertButtons

            ' These keys must stay lowercase to match the Select Case in OnAlertButtonClicked and
            ' the lookup that hides the history button.
            Dim noMoreButton As Misc.UltraDesktopAlertButton = buttons.Add("no_more")
            noMoreButton.Appearance.Image = Me._iconManager.GetBitmap(IconName.NoMore_16)
            noMoreButton.ToolTipText = My.Resources.Resources.NoMore

            Dim dataHistoryButton As Misc.UltraDesktopAlertButton = buttons.Add("data_history")
            dataHistoryButton.Appearance.Image = Me._iconManager.GetBitmap(IconName.Data_16)
            dataHistoryButton.ToolTipText = My.Resources.Resources.History

            ' We do not need tooltips on the link captions and text since the entire desktop alert 
            ' is the tooltip.
            '
            Misc.Resources.Customizer.SetCustomizedString("DesktopAlertLinkUIElement_Caption_ToolTipText", String.Empty)
            Misc.Resources.Customizer.SetCustomizedString("DesktopAlertLinkUIElement_Text_ToolTipText", String.Empty)


            ' The animations look best when the top corners are shown first, so adjust
            '
            Select Case Me.screenPosition
                Case Misc.ScreenPosition.TopLeft, Misc.ScreenPosition.TopRight
                    Me.desktopAlert.AnimationStyleShow = Misc.AnimationStyle.Fade
                    Me.desktopAlert.AnimationStyleAutoClose = Misc.AnimationStyle.Fade

                Case Else
                    Me.desktopAlert.AnimationStyleShow = Misc.AnimationStyle.Scroll
                    Me.desktopAlert.AnimationStyleAutoClose = Misc.AnimationStyle.Scroll

            End Select

            ' Fade is used only for the top positions, so top alerts animate slowly and bottom
            ' ones quickly.
            Me.desktopAlert.AnimationSpeed = If(Me.desktopAlert.AnimationStyleShow = Misc.AnimationStyle.Fade, Misc.AnimationSpeed.Slow, Misc.AnimationSpeed.Fast)

            ' Show each notification in its own window, tiled on the screen
            Me.desktopAlert.MultipleWindowDisplayStyle = Misc.MultipleWindowDisplayStyle.Tiled

            ' Move would be better, but this is just an example
            Me.desktopAlert.AllowMove = DefaultableBoolean.False

            Me.desktopAlert.FooterTextAppearance.TextHAlign = Infragistics.Win.HAlign.Right

            ' Hook relevant events on the desktop alert
            Me.HookEvents(True)
            ' </snippet_reset>
            '
            '#End_Initialize_DesktopAlert
        End If

        ' Show the desktop alert.
        '
        Dim showWindowInfo As New Misc.UltraDesktopAlertShowWindowInfo()

        ' <snippet_os>
        showWindowInfo.Caption = My.Resources.Resources.Title

        If alertType = StockWatcherAlertType.WebServiceUnavailable Then
            ' Converts back to minutes, for example 300000 / 60000 = 5. The result is exact
            ' because the constructor stores whole minutes times 60000.
            showWindowInfo.Text = StockQuoteData.GetWebServiceUnavailableMessage(CInt(Me.pollingFrequency / 60000))
        Else
            ' Data is not Nothing here, because AnalyzeData returns None for Nothing and Notify
            ' exits on None.
            showWindowInfo.Text = StockQuoteData.GetDektopAlertText(data.Name,
                                              data.Symbol, data.CurrentPrice, data.High,
                                              data.Low, data.Volume, data.DateTime)
        End If

        ' stockQuote is set here, because Notify is only reached from the proxy's completion
        ' handler.
        showWindowInfo.FooterText = StockQuoteData.GetDektopAlertFooterText(Me.stockQuote.ProviderName)

        Select Case alertType
            Case StockWatcherAlertType.WebServiceUnavailable
                showWindowInfo.Image = Me._iconManager.GetBitmap(IconName.Offline_32)
                showWindowInfo.Sound = Me._soundManager.GetSound(SoundName.WebServiceUnavailable)

            Case StockWatcherAlertType.Changed
                showWindowInfo.Image = Me._iconManager.GetBitmap(IconName.Info_32)
                showWindowInfo.Sound = Me._soundManager.GetSound(SoundName.Notify)

            Case StockWatcherAlertType.NewHigh, StockWatcherAlertType.HighThresholdExceeded
                showWindowInfo.Image = Me._iconManager.GetBitmap(IconName.Star_32)
                showWindowInfo.Sound = Me._soundManager.GetSound(SoundName.CashRegister)

            Case StockWatcherAlertType.NewLow, StockWatcherAlertType.LowThresholdExceeded
                showWindowInfo.Image = Me._iconManager.GetBitmap(IconName.Warning_32)
                showWindowInfo.Sound = Me._soundManager.GetSound(SoundName.Flush)

        End Select

        ' Set position on screen.
        '
        showWindowInfo.ScreenPosition = Me.screenPosition

        ' <snippet_reset>
        If (Not Me.maintainHistory) Or alertType = StockWatcherAlertType.WebServiceUnavailable Then
            ' Start from all of the alert's buttons, then hide the history button for this window
            ' only, when no history is kept or the service is down.
            showWindowInfo.VisibleAlertButtons.InitializeFrom(Me.desktopAlert)
            showWindowInfo.VisibleAlertButtons.Remove(Me.desktopAlert.AlertButtons("data_history"))
        End If
        ' </snippet_reset>
        Me.desktopAlert.Show(showWindowInfo)
        ' </snippet_os>
    End Sub

    ''' <summary>
    ''' Hook the appropriate events to ensure that UI is responsive.
    ''' </summary>
    ''' <param name="hook">A boolean value specifying whether to hook or unhook the events.</param>
    Private Sub HookEvents(ByVal hook As Boolean)
        ' Events needed to hook to handle the alert buttons, the links and the closing of
        ' the desktop alert.
        '
        If (Me.desktopAlert Is Nothing = False) Then
            If (hook) Then
                AddHandler Me.desktopAlert.AlertButtonClicked, New Misc.AlertButtonClickedHandler(AddressOf Me.OnAlertButtonClicked)
                AddHandler Me.desktopAlert.DesktopAlertLinkClicked, New Misc.DesktopAlertLinkClickedHandler(AddressOf Me.OnLinkClicked)
                AddHandler Me.desktopAlert.DesktopAlertClosing, New Misc.DesktopAlertClosingHandler(AddressOf Me.OnDesktopAlertClosing)
            Else
                ' A new delegate for the same method and target compares equal, so this removes
                ' the handler that was added earlier.
                RemoveHandler Me.desktopAlert.AlertButtonClicked, New Misc.AlertButtonClickedHandler(AddressOf Me.OnAlertButtonClicked)
                RemoveHandler Me.desktopAlert.DesktopAlertLinkClicked, New Misc.DesktopAlertLinkClickedHandler(AddressOf Me.OnLinkClicked)
                RemoveHandler Me.desktopAlert.DesktopAlertClosing, New Misc.DesktopAlertClosingHandler(AddressOf Me.OnDesktopAlertClosing)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Handles a the desktop alert button clicked event to determine if the alert button is the data history. If so, show the data history form.
    ''' </summary>
    Private Sub OnAlertButtonClicked(ByVal sender As Object, ByVal e As Misc.AlertButtonClickedEventArgs)
        ' Lowercasing makes the match case-insensitive against the keys added in Notify.
        Select Case e.Button.Key.ToLower()
            ' Stops this watcher's timer before the owning form is told to stop.
            Case "no_more"
                ' stop watching this stock
                Me.StopMe()

                ' Tell main form to stop monitoring
                ' <snippet_os>

                Me.owningForm.StopMe()
                ' </snippet_os>

            Case "data_history"
                ' Show the data history form
                e.CloseWindow = False

                ' If the dialog is already open, bring it to the front instead of creating another
                If (Me.dataHistoryForm IsNot Nothing) Then
                    Me.dataHistoryForm.Activate()
                    Exit Sub
                End If

                ' Create the dialog and show it
                Me.dataHistoryForm = New frmDataHistory(Me.DataHistory)

                ' we want to know when the form has been closed
                AddHandler Me.dataHistoryForm.FormClosed, New FormClosedEventHandler(AddressOf Me.OnDataHistoryFormClosed)

                ' show the form
                Me.dataHistoryForm.Show()
        End Select
    End Sub

    ''' <summary>
    ''' Handles a click on a link in the footer text. Such a link will be opened in the default browser.
    ''' </summary>
    Private Sub OnLinkClicked(ByVal sender As Object, ByVal e As Misc.DesktopAlertLinkClickedEventArgs)
        ' Only footer links are opened, and the alert stays up after one is clicked. Links in the
        ' caption or text never open.
        If e.LinkType = Misc.DesktopAlertLinkType.Footer Then
            e.LinkClickedArgs.OpenLink = True
            e.CloseWindow = False
        Else
            e.LinkClickedArgs.OpenLink = False
        End If
    End Sub

    ''' <summary>
    ''' Handles a Desktop alert close event to verify that the right message is shown to the user.
    ''' </summary>
    Private Sub OnDesktopAlertClosing(ByVal sender As Object, ByVal e As Misc.DesktopAlertClosingEventArgs)
        ' Cancel keeps the alert open. Yes closes the history form and the alert but keeps
        ' polling. No also stops the timer and closes the owning form.
        Select Case e.CloseReason
            Case Misc.DesktopAlertCloseReason.CloseButtonClicked

                'confirm that you don't want to see the message anymore and close history form if it's open in addition to the desktop alert being shown
                Dim result As DialogResult = MessageBox.Show(String.Format(My.Resources.Resources.ContinueString,
                                                                           Me.stockQuote.Symbol), My.Resources.Resources.Title,
                                                                           MessageBoxButtons.YesNoCancel,
                                                                           MessageBoxIcon.Question)

                '--If they change their mind, leave the desktop alert open
                If (result = DialogResult.Cancel) Then
                    e.Cancel = True
                    Exit Sub
                Else
                    If (Me.dataHistoryForm IsNot Nothing AndAlso Me.dataHistoryForm.Visible) Then
                        Me.dataHistoryForm.Close()
                    End If

                    'if no then close this stock watcher form and end timer for this particular symbol
                    If (result = DialogResult.No) Then
                        Me.StopMe()

                        ' close the owning form. This will just result in a single item 
                        ' being dropped from the collection.
                        Me.owningForm.Close()
                    End If
                End If

            ' Auto-close is refused while the history form is visible, so the alert stays on
            ' screen with it.
            Case Misc.DesktopAlertCloseReason.AutoClose
                If (Me.dataHistoryForm IsNot Nothing AndAlso Me.dataHistoryForm.Visible) Then
                    e.Cancel = True
                End If

        End Select
    End Sub

    ''' <summary>
    ''' Handles the dataHistoryForm FormClosed event to remove the events hooks and reset the reference to the form to null.
    ''' </summary>
    Private Sub OnDataHistoryFormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs)
        ' Also called from Dispose with Nothing arguments, so only the field is used. Clearing the
        ' field lets OnTimerTick send requests again.
        If (Me.dataHistoryForm Is Nothing = False) Then
            RemoveHandler Me.dataHistoryForm.FormClosed, New FormClosedEventHandler(AddressOf Me.OnDataHistoryFormClosed)
            Me.dataHistoryForm.Dispose()
            Me.dataHistoryForm = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Disposes of the StockWatcher
    ''' </summary>
    Public Sub Dispose() Implements System.IDisposable.Dispose
        ' Unhook the alert's events first so no handler runs against a watcher that is being torn
        ' down.
        Me.HookEvents(False)

        If (Me.timer IsNot Nothing) Then
            ' Stop before disposing so no further tick is raised.
            Me.timer.Stop()
            Me.timer.Dispose()
            Me.timer = Nothing
        End If

        If (Me.stockQuote IsNot Nothing) Then
            Me.stockQuote.Dispose()

            Me.stockQuote = Nothing
        End If

        If (Me.dataHistoryForm Is Nothing = False) Then
            ' Reuses the close handler to unhook and dispose the history form; its arguments are
            ' not read.
            OnDataHistoryFormClosed(Nothing, Nothing)
        End If
    End Sub

#End Region 'Methods

End Class
