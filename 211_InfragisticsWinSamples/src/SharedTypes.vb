''' <summary>
''' Signature of the QuoteCompleted event raised by StockQuoteWebProxy. StockWatcher reads
''' e.Exception and e.Data from it. A non-null Exception marks the service as unavailable, and
''' e.Data is then passed along but not read, since the unavailable message uses only the polling
''' interval. Handlers must match this signature exactly.
''' </summary>
<System.CodeDom.Compiler.GeneratedCode("wsdl", "2.0.50727.42")>
Public Delegate Sub QuoteCompletedHandler(ByVal sender As Object, ByVal e As QuoteCompletedEventArgs)

''' <summary>
''' Represents the available sounds for a stock watcher alert.
''' </summary>
Public Enum SoundName
    ''' <summary>
    ''' Used for a new high or an exceeded upper threshold.
    ''' </summary>
    CashRegister

    ''' <summary>
    ''' Used for a new low or an exceeded lower threshold.
    ''' </summary>
    Flush

    ''' <summary>
    ''' Used for a change in price.
    ''' </summary>
    Notify

    ''' <summary>
    ''' Used when the web service is unavailable.
    ''' </summary>
    WebServiceUnavailable
End Enum

''' <summary>
''' Represents the available types of notification criteria
''' </summary>
Public Enum StockWatcherAlertCriteria
    ''' <summary>
    ''' Use any change in price to trigger event.
    ''' </summary>
    AnyChange

    ''' <summary>
    ''' Use any new highs and lows to trigger event.
    ''' </summary>
    NewLowOrHigh

    ''' <summary>
    ''' Use the threshold values to trigger event.
    ''' </summary>
    ThresholdExceeded
End Enum

''' <summary>
''' Represents the reason for a stock watcher alert.
''' </summary>
Public Enum StockWatcherAlertType
    ''' <summary>
    ''' No change was detected.
    ''' </summary>
    None

    ''' <summary>
    ''' The stock watcher reports the stock has changed.
    ''' </summary>
    Changed

    ''' <summary>
    ''' The stock watcher reports the stock is at a low.
    ''' </summary>
    NewLow

    ''' <summary>
    ''' The stock watcher reports the stock is at a high.
    ''' </summary>
    NewHigh

    ''' <summary>
    ''' The stock watcher reports the stock has exceeded its lower threshold.
    ''' </summary>
    LowThresholdExceeded

    ''' <summary>
    ''' The stock watcher reports the stock has exceeded its upper threshold.
    ''' </summary>
    HighThresholdExceeded

    ''' <summary>
    ''' The web service is unavailable.
    ''' </summary>
    WebServiceUnavailable
End Enum
