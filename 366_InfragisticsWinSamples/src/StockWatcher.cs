/*
 * Polls a stock quote service and turns each reply into a desktop alert, keeping the quotes for a
 * history window. Start creates a Windows Forms timer whose first tick comes after 100 ms; each
 * tick sends one asynchronous request through a StockQuoteWebProxy created on the first tick, and
 * OnGetQuoteCompleted records the quote, rates it with AnalyzeData and shows it through Notify,
 * then restarts the timer for the rest of the polling interval. Notify builds one
 * UltraDesktopAlert on first use and hooks its button, link and closing events. An open history
 * window stops polling until it closes, and Stop makes the completion handler drop later replies.
 */
using System;
using System.Collections.Generic;
using System.Windows.Forms;
using Infragistics.Win.Misc;

namespace Infragistics.Win.Samples
{
    /// <summary>
    /// Watches a stock symbol: a timer asks the quote service for it at the polling interval, a
    /// desktop alert is shown when the price changes by the alert criteria, and the quotes are kept
    /// for the history window.
    /// </summary>
    public class StockWatcher : IDisposable
    {
        #region Member Data

        private string symbol = string.Empty;
        /// <summary>Milliseconds once the constructor has run.</summary>
        private int pollingFrequency = 60;
        private Timer timer = null;
        private StockQuoteWebProxy stockQuote = null;
        /// <summary>Taken just before each request, so the next interval can subtract the time spent.</summary>
        private DateTime lastRequestTimeStamp = DateTime.MinValue;
        /// <summary>Starts at 0, so the first quote with a nonzero price counts as a change.</summary>
        private decimal lastPrice;
        private decimal lowThreshold;
        private decimal highThreshold;
        private StockWatcherAlertCriteria alertCriteria = StockWatcherAlertCriteria.AnyChange;
        private UltraDesktopAlert desktopAlert = null;
        private frmMain owningForm = null;
        private frmDataHistory dataHistoryForm = null;
        private IconManager iconManager = null;
        private SoundManager soundManager = null;
        private bool maintainHistory = true;
        private List<StockQuoteData> dataHistory = null;
        private bool webServiceUnavailable = false;
        private ScreenPosition screenPosition = ScreenPosition.BottomRight;

        #endregion Member Data

        #region Constructor

        /// <param name="symbol">The symbol to watch.</param>
        /// <param name="pollingFrequency">The polling frequency in minutes (1 to 60).</param>
        /// <param name="owningForm">The form to which the watcher belongs.</param>
        /// <param name="screenPosition">Where on the screen the desktop alert shows.</param>
        /// <param name="maintainHistory">Whether to keep the quotes for the history window.</param>
        public StockWatcher(string symbol, int pollingFrequency, frmMain owningForm, ScreenPosition screenPosition, bool maintainHistory)
        {
            this.symbol = symbol;
            this.owningForm = owningForm;
            this.maintainHistory = maintainHistory;
            this.screenPosition = screenPosition;

            // Clamp to 1..60 minutes, then convert to milliseconds.
            pollingFrequency = Math.Max(pollingFrequency, 1);
            pollingFrequency = Math.Min(pollingFrequency, 60);
            // Worked example: 0 becomes 1 and then 60000 ms; 90 becomes 60 and then 3600000 ms.
            // The field's initializer of 60 is always replaced here, so every other member reads
            // milliseconds.
            this.pollingFrequency = pollingFrequency * 60000;

            this.iconManager = IconManager.GetInstance(owningForm);
            this.soundManager = SoundManager.GetInstance(owningForm);

            // ToolTip is used without an instance, so this setting is static and is not limited to
            // this watcher.
            ToolTip.ShowAlways = DefaultableBoolean.True;
        }

        #endregion Constructor

        #region Properties

        /// <summary>Which price changes raise an alert.</summary>
        public StockWatcherAlertCriteria AlertCriteria
        {
            get { return this.alertCriteria; }
            set { this.alertCriteria = value; }
        }

        /// <summary>The lower threshold used with ThresholdExceeded.</summary>
        public decimal LowThreshold
        {
            get { return this.lowThreshold; }
            set { this.lowThreshold = value; }
        }

        /// <summary>The upper threshold used with ThresholdExceeded.</summary>
        public decimal HighThreshold
        {
            get { return this.highThreshold; }
            set { this.highThreshold = value; }
        }

        /// <summary>The quotes returned so far.</summary>
        public List<StockQuoteData> DataHistory
        {
            get
            {
                // Created on first read, so callers get an empty list rather than null, even when
                // maintainHistory is false.
                if (this.dataHistory == null)
                    this.dataHistory = new List<StockQuoteData>();
                return this.dataHistory;
            }
        }

        /// <summary>Whether the last request to the service failed.</summary>
        public bool WebServiceUnavailable
        {
            get { return this.webServiceUnavailable; }
        }

        #endregion Properties

        #region Methods

        /// <summary>Starts watching; the first request goes out after 100 ms.</summary>
        public void Start()
        {
            // The timer is created only once, so after a Stop, Start resumes with whatever
            // Interval was last set and does not wait just 100 ms again.
            if (this.timer == null)
            {
                this.timer = new Timer();
                this.timer.Interval = 100;
                this.timer.Tick += new EventHandler(this.OnTimerTick);
            }
            this.timer.Start();
        }

        /// <summary>Stops watching; a reply that arrives later is dropped.</summary>
        public void Stop()
        {
            // Only the timer is disabled; a pending request still completes, and
            // OnGetQuoteCompleted returns early because Enabled is false.
            if (this.timer != null)
                this.timer.Enabled = false;
        }

        private void OnTimerTick(object sender, EventArgs e)
        {
            // No request while one is pending or while the history window is open.
            if (this.stockQuote == null)
            {
                // The first tick creates the proxy and falls through to send at once; the history
                // window cannot be open yet, since it only opens from an alert that needs a reply.
                this.stockQuote = new StockQuoteWebProxy(this.symbol);
                this.stockQuote.QuoteCompleted += new QuoteCompletedHandler(this.OnGetQuoteCompleted);
            }
            else if (this.stockQuote.RequestPending || this.dataHistoryForm != null)
            {
                // The timer keeps running while a request is pending, so during the first request
                // this branch returns every 100 ms until the reply arrives.
                return;
            }

            // Recorded before sending, so the elapsed time subtracted in OnGetQuoteCompleted
            // includes the wait for the service.
            this.lastRequestTimeStamp = DateTime.Now;
            this.stockQuote.GetQuoteAsync();
        }

        private void OnGetQuoteCompleted(object sender, QuoteCompletedEventArgs e)
        {
            // Enabled doubles as the watching flag: Stop clears it, so a reply that arrives after
            // Stop causes no alert and no restart.
            if (!this.timer.Enabled)
                return;

            // Exception is read first because reading it runs Result, which captures the failure;
            // Data builds a new StockQuoteData on each read, so it is read once and kept.
            Exception quoteException = e.Exception;
            StockQuoteData data = e.Data;

            // Reflects only the latest reply; the next successful reply sets it back to false.
            this.webServiceUnavailable = quoteException != null;

            if (this.webServiceUnavailable)
            {
                // Data is null on this path, but Notify does not read it for
                // WebServiceUnavailable.
                this.Notify(StockWatcherAlertType.WebServiceUnavailable, data);
                // Try again after the full polling interval.
                this.timer.Interval = this.pollingFrequency;
                return;
            }

            // Stopped here and started again after the new Interval is set at the end.
            this.timer.Stop();

            // With maintainHistory false nothing is stored, and Notify also hides the history
            // button.
            if (this.maintainHistory)
                this.DataHistory.Add(data);

            StockWatcherAlertType alertType = this.AnalyzeData(data);
            this.Notify(alertType, data);

            // Wait the rest of the polling interval, at least one second.
            TimeSpan ts = DateTime.Now.Subtract(this.lastRequestTimeStamp);
            // Worked example: at 5 minutes the interval is 300000 ms; a request that took 2500 ms
            // gives 297500 ms. If the request took longer than the whole interval, the difference
            // is negative and Max gives 1000 ms.
            this.timer.Interval = Math.Max(1000, this.pollingFrequency - (int)ts.TotalMilliseconds);
            this.timer.Start();
        }

        /// <summary>
        /// The alert the quote calls for by AlertCriteria; None when the price has not changed.
        /// </summary>
        private StockWatcherAlertType AnalyzeData(StockQuoteData data)
        {
            // Covers a reply that carried no quote; the failure path in OnGetQuoteCompleted
            // returns before calling this.
            if (data == null)
                return StockWatcherAlertType.None;

            StockWatcherAlertType alertType = StockWatcherAlertType.None;

            // An unchanged price yields None under every criterion. lastPrice moves on every
            // change, even when the criterion below then yields None, e.g. a price that stays
            // inside the thresholds.
            if (data.CurrentPrice == this.lastPrice)
                return alertType;

            this.lastPrice = data.CurrentPrice;

            switch (this.AlertCriteria)
            {
                case StockWatcherAlertCriteria.AnyChange:
                    alertType = StockWatcherAlertType.Changed;
                    break;

                case StockWatcherAlertCriteria.NewLowOrHigh:
                    // Compared with the quote's own High and Low; High is tested first, so when
                    // High, Low and the price are all equal the result is NewHigh.
                    if (data.CurrentPrice == data.High)
                        alertType = StockWatcherAlertType.NewHigh;
                    else if (data.CurrentPrice == data.Low)
                        alertType = StockWatcherAlertType.NewLow;
                    break;

                case StockWatcherAlertCriteria.ThresholdExceeded:
                    // Both tests are strict: with LowThreshold 10 and HighThreshold 20, a price of
                    // 20 gives None and 20.01 gives HighThresholdExceeded. Both thresholds default
                    // to 0, so any positive price exceeds the upper one until they are set.
                    if (data.CurrentPrice > this.HighThreshold)
                        alertType = StockWatcherAlertType.HighThresholdExceeded;
                    else if (data.CurrentPrice < this.LowThreshold)
                        alertType = StockWatcherAlertType.LowThresholdExceeded;
                    break;
            }

            return alertType;
        }

        /// <summary>Shows a desktop alert for the alert type (none for None).</summary>
        private void Notify(StockWatcherAlertType alertType, StockQuoteData data)
        {
            if (alertType == StockWatcherAlertType.None)
                return;

            // Built once, on the first alert, inside the owning form's component container;
            // HookEvents(true) runs only here, so the events are hooked once.
            if (this.desktopAlert == null)
            {
                this.desktopAlert = new UltraDesktopAlert(this.owningForm.Components);
                this.desktopAlert.Style = DesktopAlertStyle.Office2007;
                this.desktopAlert.CaptionAreaAppearance.Image = this.iconManager.GetBitmap(IconName.App_16);

                // The close button's image, for each of its states.
                AppStyling.Runtime.ApplicationStyleLibrary styleLibrary = new AppStyling.Runtime.ApplicationStyleLibrary();
                // The close button images set below take effect only once UpdateStyleManager is
                // called with this style set.
                AppStyling.Runtime.StyleSetSettings runtimeStyle = styleLibrary.StyleSets.Add("Default");
                System.Drawing.Image closeBitmap = this.iconManager.GetBitmap(IconName.Exit_16);
                ((AppStyling.Runtime.AppearanceSettings)runtimeStyle.RoleStyles.GetStyle("DesktopAlertCloseButton", true).States.GetState(AppStyling.RoleState.Normal, true)).Appearance.Image = closeBitmap;
                ((AppStyling.Runtime.AppearanceSettings)runtimeStyle.RoleStyles.GetStyle("DesktopAlertCloseButton", true).States.GetState(AppStyling.RoleState.Pressed, true)).Appearance.Image = closeBitmap;
                ((AppStyling.Runtime.AppearanceSettings)runtimeStyle.RoleStyles.GetStyle("DesktopAlertCloseButton", true).States.GetState(AppStyling.RoleState.HotTracked, true)).Appearance.Image = closeBitmap;
                styleLibrary.UpdateStyleManager();

                this.desktopAlert.MainImageAreaBorderColor = System.Drawing.Color.Transparent;
                this.desktopAlert.TextAppearance.TextHAlign = HAlign.Left;

                // The keys stay lowercase to match OnAlertButtonClicked.
                DesktopAlertButtonsCollection buttons = this.desktopAlert.AlertButtons;
                UltraDesktopAlertButton noMoreButton = buttons.Add("no_more");
                noMoreButton.Appearance.Image = this.iconManager.GetBitmap(IconName.NoMore_16);
                noMoreButton.ToolTipText = Properties.Resources.NoMore;
                UltraDesktopAlertButton dataHistoryButton = buttons.Add("data_history");
                dataHistoryButton.Appearance.Image = this.iconManager.GetBitmap(IconName.Data_16);
                dataHistoryButton.ToolTipText = Properties.Resources.History;

                // The whole alert is the tooltip, so the link captions and text get none.
                Infragistics.Win.Misc.Resources.Customizer.SetCustomizedString("DesktopAlertLinkUIElement_Caption_ToolTipText", string.Empty);
                Infragistics.Win.Misc.Resources.Customizer.SetCustomizedString("DesktopAlertLinkUIElement_Text_ToolTipText", string.Empty);

                // Top positions fade in and out; every other position, including any other value,
                // scrolls.
                switch (this.screenPosition)
                {
                    case ScreenPosition.TopLeft:
                    case ScreenPosition.TopRight:
                        this.desktopAlert.AnimationStyleShow = AnimationStyle.Fade;
                        this.desktopAlert.AnimationStyleAutoClose = AnimationStyle.Fade;
                        break;
                    default:
                        this.desktopAlert.AnimationStyleShow = AnimationStyle.Scroll;
                        this.desktopAlert.AnimationStyleAutoClose = AnimationStyle.Scroll;
                        break;
                }
                // Derived from the show style chosen above: Fade gives Slow, Scroll gives Fast.
                this.desktopAlert.AnimationSpeed = this.desktopAlert.AnimationStyleShow == AnimationStyle.Fade ? AnimationSpeed.Slow : AnimationSpeed.Fast;
                this.desktopAlert.MultipleWindowDisplayStyle = MultipleWindowDisplayStyle.Tiled;
                this.desktopAlert.AllowMove = DefaultableBoolean.False;
                this.desktopAlert.FooterTextAppearance.TextHAlign = HAlign.Right;

                this.HookEvents(true);
            }

            UltraDesktopAlertShowWindowInfo showWindowInfo = new UltraDesktopAlertShowWindowInfo();
            showWindowInfo.Caption = Properties.Resources.Title;

            // Dividing by 60000 turns the interval back into whole minutes, e.g. 300000 gives 5;
            // it is exact because the constructor multiplied by 60000.
            if (alertType == StockWatcherAlertType.WebServiceUnavailable)
                showWindowInfo.Text = StockQuoteData.GetWebServiceUnavailableMessage(this.pollingFrequency / 60000);
            else
                showWindowInfo.Text = StockQuoteData.GetDektopAlertText(data.Name, data.Symbol, data.CurrentPrice, data.High, data.Low, data.Volume, data.DateTime);

            // stockQuote is set here, because every alert follows a reply from that proxy.
            showWindowInfo.FooterText = StockQuoteData.GetDektopAlertFooterText(this.stockQuote.ProviderName);

            // None never gets this far, so each type that arrives here gets both an image and a
            // sound.
            switch (alertType)
            {
                case StockWatcherAlertType.WebServiceUnavailable:
                    showWindowInfo.Image = this.iconManager.GetBitmap(IconName.Offline_32);
                    showWindowInfo.Sound = this.soundManager.GetSound(SoundName.WebServiceUnavailable);
                    break;
                case StockWatcherAlertType.Changed:
                    showWindowInfo.Image = this.iconManager.GetBitmap(IconName.Info_32);
                    showWindowInfo.Sound = this.soundManager.GetSound(SoundName.Notify);
                    break;
                case StockWatcherAlertType.NewHigh:
                case StockWatcherAlertType.HighThresholdExceeded:
                    showWindowInfo.Image = this.iconManager.GetBitmap(IconName.Star_32);
                    showWindowInfo.Sound = this.soundManager.GetSound(SoundName.CashRegister);
                    break;
                case StockWatcherAlertType.NewLow:
                case StockWatcherAlertType.LowThresholdExceeded:
                    showWindowInfo.Image = this.iconManager.GetBitmap(IconName.Warning_32);
                    showWindowInfo.Sound = this.soundManager.GetSound(SoundName.Flush);
                    break;
            }

            showWindowInfo.ScreenPosition = this.screenPosition;

            // Without history, or with the service down, this window has no history button.
            if (!this.maintainHistory || alertType == StockWatcherAlertType.WebServiceUnavailable)
            {
                // The window's visible buttons are first taken from the alert's buttons, so
                // removing the history button leaves only no_more shown; other windows keep the
                // default set.
                showWindowInfo.VisibleAlertButtons.InitializeFrom(this.desktopAlert);
                showWindowInfo.VisibleAlertButtons.Remove(this.desktopAlert.AlertButtons["data_history"]);
            }

            this.desktopAlert.Show(showWindowInfo);
        }

        /// <summary>
        /// Does nothing before the alert exists. Removal works with a new delegate because
        /// delegates compare equal by target and method.
        /// </summary>
        private void HookEvents(bool hook)
        {
            if (this.desktopAlert == null)
                return;

            if (hook)
            {
                this.desktopAlert.AlertButtonClicked += new AlertButtonClickedHandler(this.OnAlertButtonClicked);
                this.desktopAlert.DesktopAlertLinkClicked += new DesktopAlertLinkClickedHandler(this.OnLinkClicked);
                this.desktopAlert.DesktopAlertClosing += new DesktopAlertClosingHandler(this.OnDesktopAlertClosing);
            }
            else
            {
                this.desktopAlert.AlertButtonClicked -= new AlertButtonClickedHandler(this.OnAlertButtonClicked);
                this.desktopAlert.DesktopAlertLinkClicked -= new DesktopAlertLinkClickedHandler(this.OnLinkClicked);
                this.desktopAlert.DesktopAlertClosing -= new DesktopAlertClosingHandler(this.OnDesktopAlertClosing);
            }
        }

        /// <summary>"no_more" stops watching; "data_history" opens the history window.</summary>
        private void OnAlertButtonClicked(object sender, AlertButtonClickedEventArgs e)
        {
            // The key is lowered before matching, so keys differing only in case reach the same
            // branch.
            switch (e.Button.Key.ToLower())
            {
                case "no_more":
                    this.Stop();
                    this.owningForm.Stop();
                    break;

                case "data_history":
                    // The alert stays open while the history window shows, and OnTimerTick sends
                    // nothing while dataHistoryForm is set.
                    e.CloseWindow = false;
                    // The window is given the DataHistory list itself, through the property, so it
                    // gets a list even if none was created yet.
                    this.dataHistoryForm = new frmDataHistory(this.DataHistory);
                    this.dataHistoryForm.FormClosed += new FormClosedEventHandler(this.OnDataHistoryFormClosed);
                    this.dataHistoryForm.Show();
                    break;
            }
        }

        /// <summary>Footer links open in the browser and keep the alert; other links do not open.</summary>
        private void OnLinkClicked(object sender, DesktopAlertLinkClickedEventArgs e)
        {
            if (e.LinkType == DesktopAlertLinkType.Footer)
            {
                e.LinkClickedArgs.OpenLink = true;
                e.CloseWindow = false;
            }
            else
            {
                e.LinkClickedArgs.OpenLink = false;
            }
        }

        /// <summary>
        /// The close button asks whether to keep watching: Cancel keeps the alert, Yes closes it
        /// (and the history window), No also stops watching and closes the owning form. An auto
        /// close is refused while the history window is open.
        /// </summary>
        private void OnDesktopAlertClosing(object sender, DesktopAlertClosingEventArgs e)
        {
            switch (e.CloseReason)
            {
                case DesktopAlertCloseReason.CloseButtonClicked:
                    // ContinueString is formatted with the watched symbol as its first argument.
                    DialogResult result = MessageBox.Show(string.Format(Properties.Resources.ContinueString, this.stockQuote.Symbol), Properties.Resources.Title, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question);
                    if (result == DialogResult.Cancel)
                    {
                        e.Cancel = true;
                        return;
                    }
                    // Closing the form raises FormClosed, so OnDataHistoryFormClosed clears the
                    // field and polling can resume.
                    if (this.dataHistoryForm != null && this.dataHistoryForm.Visible)
                        this.dataHistoryForm.Close();
                    // Yes falls through to close only the alert; watching goes on and later
                    // replies still raise alerts.
                    if (result == DialogResult.No)
                    {
                        this.Stop();
                        this.owningForm.Close();
                    }
                    break;

                // Other close reasons are let through unchanged.
                case DesktopAlertCloseReason.AutoClose:
                    if (this.dataHistoryForm != null && this.dataHistoryForm.Visible)
                        e.Cancel = true;
                    break;
            }
        }

        private void OnDataHistoryFormClosed(object sender, FormClosedEventArgs e)
        {
            // Clearing the field lets OnTimerTick send requests again.
            if (this.dataHistoryForm != null)
            {
                // Unhooked before disposing, so the form holds no reference back to this watcher.
                this.dataHistoryForm.FormClosed -= new FormClosedEventHandler(this.OnDataHistoryFormClosed);
                this.dataHistoryForm.Dispose();
                this.dataHistoryForm = null;
            }
        }

        void IDisposable.Dispose()
        {
            // Unhooked first so no alert event reaches a half-disposed watcher; the alert itself
            // is not disposed here.
            this.HookEvents(false);

            if (this.timer != null)
            {
                this.timer.Stop();
                this.timer.Dispose();
                this.timer = null;
            }

            if (this.stockQuote != null)
            {
                this.stockQuote.Dispose();
                this.stockQuote = null;
            }

            // The close handler is reused to unhook and dispose the window; it does not read its
            // arguments, so nulls are passed.
            if (this.dataHistoryForm != null)
                this.OnDataHistoryFormClosed(null, null);
        }

        #endregion Methods
    }
}
