namespace Infragistics.Win.Samples
{
    /// <summary>
    /// Identifies the icons used by the application (IconManager reads Icons.&lt;name&gt;.ICO).
    /// </summary>
    public enum IconName
    {
        /// <summary>The general application icon.</summary>
        App_16,

        /// <summary>Shows a stock with an information icon.</summary>
        Info_32,

        /// <summary>Used when turning off the desktop alert.</summary>
        NoMore_16,

        /// <summary>Shows the data history.</summary>
        Data_16,

        /// <summary>Used on the close button of the desktop alert.</summary>
        Exit_16,

        /// <summary>Shows a new low.</summary>
        Warning_32,

        /// <summary>Shows a new high.</summary>
        Star_32,

        /// <summary>Shows the web service being unavailable.</summary>
        Offline_32,
    }
}
