namespace Infragistics.Win.Samples
{
    /// <summary>
    /// Signature of the QuoteCompleted event raised by StockQuoteWebProxy.
    /// </summary>
    public delegate void QuoteCompletedHandler(object sender, QuoteCompletedEventArgs e);

    /// <summary>
    /// The sounds of a stock watcher alert (SoundManager reads Sounds.&lt;name&gt;.WAV).
    /// </summary>
    public enum SoundName
    {
        /// <summary>A new high or an exceeded upper threshold.</summary>
        CashRegister,

        /// <summary>A new low or an exceeded lower threshold.</summary>
        Flush,

        /// <summary>A change in price.</summary>
        Notify,

        /// <summary>The web service is unavailable.</summary>
        WebServiceUnavailable,
    }

    /// <summary>
    /// The kinds of notification criteria.
    /// </summary>
    public enum StockWatcherAlertCriteria
    {
        /// <summary>Any change in price triggers an alert.</summary>
        AnyChange,

        /// <summary>A new high or low triggers an alert.</summary>
        NewLowOrHigh,

        /// <summary>A price beyond the thresholds triggers an alert.</summary>
        ThresholdExceeded,
    }

    /// <summary>
    /// The reason for a stock watcher alert.
    /// </summary>
    public enum StockWatcherAlertType
    {
        None,
        Changed,
        NewLow,
        NewHigh,
        LowThresholdExceeded,
        HighThresholdExceeded,
        WebServiceUnavailable,
    }
}
