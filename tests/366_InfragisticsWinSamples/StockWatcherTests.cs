/*
 * Tests for the stock-watcher sample that drive frmMain and its StockWatcher through private
 * members read by reflection. Most tests run inside a FakeQuoteProxy, so the watcher's web request
 * receives a fixed quote, and they use Started to click Start and wait until the first desktop
 * alert window is open. Alert events are simulated by calling the UltraDesktopAlert's protected
 * On... methods with argument objects built by the test, and the test then checks the flags those
 * arguments carry afterwards. The last two tests call the watcher's analysis and the quote parser
 * directly, with XML built by FakeQuoteProxy.QuoteXml and no form shown.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Net;
using System.Net.Sockets;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win.Misc;
using Infragistics.Win.UltraWinListView;
using Xunit;

namespace Infragistics.Win.Samples.Tests
{
    public class StockWatcherTests
    {
        /// <summary>
        /// Includes both public and non-public members, so the helpers below work on private fields
        /// and protected methods alike.
        /// </summary>
        private const BindingFlags Instance = BindingFlags.Instance | BindingFlags.NonPublic | BindingFlags.Public;

        /// <summary>
        /// Looks the field up on the object's runtime type, so a field declared only on a base
        /// class is not found.
        /// </summary>
        private static object Field(object target, string name)
        {
            return target.GetType().GetField(name, Instance).GetValue(target);
        }

        private static UltraButton StartStop(frmMain form) { return (UltraButton)Field(form, "cmdStartStop"); }
        private static TextBox Symbol(frmMain form) { return (TextBox)Field(form, "txtSymbol"); }
        private static StockWatcher Watcher(frmMain form) { return (StockWatcher)Field(form, "stockWatcher"); }
        private static UltraDesktopAlert AlertOf(StockWatcher watcher) { return (UltraDesktopAlert)Field(watcher, "desktopAlert"); }
        private static List<UltraDesktopAlertWindowInfo> OpenWindows(UltraDesktopAlert alert) { return (List<UltraDesktopAlertWindowInfo>)Field(alert, "openWindows"); }

        /// <summary>
        /// Calls a protected event-raising method with the given arguments, which runs the same
        /// handlers as a real user action.
        /// </summary>
        private static void Raise(object sender, string method, EventArgs e)
        {
            sender.GetType().GetMethod(method, Instance).Invoke(sender, new object[] { e });
        }

        /// <summary>
        /// Pumps the message loop every 20 ms for up to 20 seconds, because the watcher's work and
        /// the alert windows advance only as messages are processed; the final assert fails with
        /// "timed out" if the condition never holds.
        /// </summary>
        private static void WaitFor(Func<bool> condition)
        {
            DateTime limit = DateTime.Now.AddSeconds(20);
            while (!condition() && DateTime.Now < limit)
            {
                Application.DoEvents();
                System.Threading.Thread.Sleep(20);
            }
            Assert.True(condition(), "timed out");
        }

        /// <summary>
        /// Returns only after the first quote request has completed and its alert window has
        /// appeared, so callers can expect exactly one open window.
        /// </summary>
        private static frmMain Started()
        {
            frmMain form = new frmMain();
            form.Show();
            Application.DoEvents();
            StartStop(form).PerformClick();
            Assert.NotNull(Watcher(form));
            WaitFor(() => AlertOf(Watcher(form)) != null && OpenWindows(AlertOf(Watcher(form))).Count > 0);
            return form;
        }

        /// <summary>
        /// Stops the watcher before closing the form, so that no timer tick fires into a closed
        /// form.
        /// </summary>
        private static void Finish(frmMain form)
        {
            form.Stop();
            form.Close();
        }

        [Fact]
        public void SymbolText_EnablesTheStartButtonOnlyWhenNotEmpty()
        {
            frmMain form = new frmMain();
            try
            {
                form.Show();
                // The button's state follows the symbol text, so an empty symbol must disable
                // Start.
                Symbol(form).Text = "";
                Assert.False(StartStop(form).Enabled);
                Symbol(form).Text = "IBM";
                Assert.True(StartStop(form).Enabled);
            }
            finally
            {
                form.Close();
            }
        }

        [Fact]
        public void Start_AsksTheServiceForTheSymbol_AndShowsTheQuoteInADesktopAlert()
        {
            using (FakeQuoteProxy proxy = new FakeQuoteProxy())
            {
                frmMain form = Started();
                try
                {
                    Assert.Equal(Properties.Resources.Stop, StartStop(form).Text);
                    Assert.False(Symbol(form).Enabled);
                    Assert.Equal(FormWindowState.Minimized, form.WindowState);
                    StockWatcher watcher = Watcher(form);
                    UltraDesktopAlertWindowInfo window = OpenWindows(AlertOf(watcher)).Single();
                    Assert.Equal(Properties.Resources.Title, window.Caption);
                    Assert.Contains("Microsoft Corporation", window.Text);
                    // The fake quote's high of "25.20" is shown with a dollar sign and two
                    // decimals after the localized High label.
                    Assert.Contains(Properties.Resources.High + ": $25.20", window.Text);
                    Assert.Contains("http://www.webservicex.net", window.FooterText);
                    // The history holds one entry because only the first request has run, and its
                    // price comes from the quote's Last value.
                    Assert.Single(watcher.DataHistory);
                    Assert.Equal(25.2M, watcher.DataHistory[0].CurrentPrice);
                    Assert.False(watcher.WebServiceUnavailable);
                    Assert.Equal(1, proxy.RequestCount);
                }
                finally
                {
                    Finish(form);
                }
            }
        }

        [Fact]
        public void Start_WithTheServiceUnreachable_ShowsTheUnavailableAlertWithoutTheHistoryButton()
        {
            // Binding to port 0 and stopping at once yields a local port with nothing listening,
            // so requests through the proxy fail with a refused connection instead of waiting.
            IWebProxy previous = WebRequest.DefaultWebProxy;
            TcpListener closed = new TcpListener(IPAddress.Loopback, 0);
            closed.Start();
            int port = ((IPEndPoint)closed.LocalEndpoint).Port;
            closed.Stop();
            WebRequest.DefaultWebProxy = new WebProxy("http://127.0.0.1:" + port);
            frmMain form = Started();
            try
            {
                StockWatcher watcher = Watcher(form);
                Assert.True(watcher.WebServiceUnavailable);
                UltraDesktopAlertWindowInfo window = OpenWindows(AlertOf(watcher)).Single();
                // When the service is unavailable the alert offers only the no_more button, with
                // no button to open the history.
                Assert.Equal(new[] { "no_more" }, window.VisibleAlertButtons.Cast<UltraDesktopAlertButton>().Select(b => b.Key).ToArray());
                Assert.Equal(StockQuoteData.GetWebServiceUnavailableMessage(1), window.Text);
                Assert.Empty(watcher.DataHistory);
            }
            finally
            {
                Finish(form);
                // The proxy is restored by hand because this test does not use FakeQuoteProxy.
                WebRequest.DefaultWebProxy = previous;
            }
        }

        [Fact]
        public void StopButton_StopsWatching_AndRestoresTheForm()
        {
            using (FakeQuoteProxy proxy = new FakeQuoteProxy())
            {
                frmMain form = Started();
                try
                {
                    // The timer is taken before Stop, because the form clears its watcher
                    // reference and the timer would no longer be reachable.
                    Timer timer = (Timer)Field(Watcher(form), "timer");
                    StartStop(form).PerformClick();
                    Assert.Null(Watcher(form));
                    Assert.False(timer.Enabled);
                    Assert.Equal(Properties.Resources.Start, StartStop(form).Text);
                    Assert.True(Symbol(form).Enabled);
                    Assert.Equal(FormWindowState.Normal, form.WindowState);
                }
                finally
                {
                    Finish(form);
                }
            }
        }

        [Fact]
        public void NoMoreButton_StopsTheWatcherAndTheForm()
        {
            using (FakeQuoteProxy proxy = new FakeQuoteProxy())
            {
                frmMain form = Started();
                try
                {
                    StockWatcher watcher = Watcher(form);
                    UltraDesktopAlert alert = AlertOf(watcher);
                    UltraDesktopAlertWindowInfo window = OpenWindows(alert).Single();
                    // Simulates a click on the no_more button of the open window by passing the
                    // window and that button.
                    Raise(alert, "OnAlertButtonClicked", new AlertButtonClickedEventArgs(window, alert.AlertButtons["no_more"]));
                    Assert.False(((Timer)Field(watcher, "timer")).Enabled);
                    Assert.Null(Watcher(form));
                    Assert.Equal(Properties.Resources.Start, StartStop(form).Text);
                    Assert.False(alert.IsOpen(window));
                }
                finally
                {
                    Finish(form);
                }
            }
        }

        [Fact]
        public void AlertWindow_ShowsTheQuoteWithBothButtons_AndItsHistoryButtonOpensTheHistory()
        {
            using (FakeQuoteProxy proxy = new FakeQuoteProxy())
            {
                frmMain form = Started();
                try
                {
                    StockWatcher watcher = Watcher(form);
                    UltraDesktopAlertWindowInfo info = OpenWindows(AlertOf(watcher)).Single();
                    Form window = (Form)info.DesktopAlertWindow;
                    Assert.True(window.Visible);
                    Assert.Contains(window.Controls.OfType<Label>(), l => l.Text.Contains(Properties.Resources.High + ": $25.20"));
                    // The buttons show their keys as text, and the order checked is no_more
                    // followed by data_history.
                    Assert.Equal(new[] { "no_more", "data_history" }, window.Controls.OfType<Button>().Select(b => b.Text).ToArray());
                    // Clicking the real button on the alert form opens the history form, and the
                    // alert window stays visible.
                    window.Controls.OfType<Button>().Single(b => b.Text == "data_history").PerformClick();
                    frmDataHistory history = (frmDataHistory)Field(watcher, "dataHistoryForm");
                    Assert.True(history.Visible);
                    Assert.True(window.Visible);
                    history.Close();
                }
                finally
                {
                    Finish(form);
                }
            }
        }

        [Fact]
        public void DataHistoryButton_ShowsTheQuotesInAList_AndKeepsTheAlertOpen()
        {
            using (FakeQuoteProxy proxy = new FakeQuoteProxy())
            {
                frmMain form = Started();
                try
                {
                    StockWatcher watcher = Watcher(form);
                    UltraDesktopAlert alert = AlertOf(watcher);
                    UltraDesktopAlertWindowInfo window = OpenWindows(alert).Single();
                    // The same history action, raised through the alert's button event instead of
                    // the window's button.
                    Raise(alert, "OnAlertButtonClicked", new AlertButtonClickedEventArgs(window, alert.AlertButtons["data_history"]));
                    frmDataHistory history = (frmDataHistory)Field(watcher, "dataHistoryForm");
                    try
                    {
                        UltraListView list = (UltraListView)Field(history, "ultraListView1");
                        Assert.True(history.Visible);
                        Assert.True(alert.IsOpen(window));
                        Assert.Equal(string.Format(Properties.Resources.DataHistory, "Microsoft Corporation", "MSFT"), history.Text);
                        Assert.Equal(UltraListViewStyle.Details, list.View);
                        // The history list shows four sub-item columns, with the price in the
                        // first of them, so one quote gives one row holding 25.2.
                        Assert.Equal(4, list.SubItemColumns.Count);
                        Assert.Equal(1, list.Items.Count);
                        Assert.Equal(25.2M, Convert.ToDecimal(list.Items[0].SubItems[list.SubItemColumns[0]].Value));

                        // While the history is on screen the alert does not close by itself.
                        DesktopAlertClosingEventArgs closing = new DesktopAlertClosingEventArgs(window, DesktopAlertCloseReason.AutoClose);
                        // The handler sets Cancel while the history form is open, so an automatic
                        // close of the alert is refused.
                        Raise(alert, "OnDesktopAlertClosing", closing);
                        Assert.True(closing.Cancel);
                    }
                    finally
                    {
                        history.Close();
                    }
                    // Closing the history form clears the watcher's reference to it.
                    Assert.Null(Field(watcher, "dataHistoryForm"));
                }
                finally
                {
                    Finish(form);
                }
            }
        }

        [Fact]
        public void FooterLink_OpensAndKeepsTheAlert_OtherLinksDoNotOpen()
        {
            using (FakeQuoteProxy proxy = new FakeQuoteProxy())
            {
                frmMain form = Started();
                try
                {
                    UltraDesktopAlert alert = AlertOf(Watcher(form));
                    UltraDesktopAlertWindowInfo window = OpenWindows(alert).Single();
                    // LinkClickedArgs is set by the test so the handler has an object on which to
                    // set OpenLink.
                    DesktopAlertLinkClickedEventArgs footer = new DesktopAlertLinkClickedEventArgs(window, DesktopAlertLinkType.Footer) { LinkClickedArgs = new Infragistics.Win.FormattedLinkLabel.LinkClickedEventArgs() };
                    Raise(alert, "OnDesktopAlertLinkClicked", footer);
                    // A footer link is opened, and CloseWindow stays false, so the alert remains
                    // on screen.
                    Assert.True(footer.LinkClickedArgs.OpenLink);
                    Assert.False(footer.CloseWindow);

                    DesktopAlertLinkClickedEventArgs caption = new DesktopAlertLinkClickedEventArgs(window, DesktopAlertLinkType.Caption) { LinkClickedArgs = new Infragistics.Win.FormattedLinkLabel.LinkClickedEventArgs() };
                    Raise(alert, "OnDesktopAlertLinkClicked", caption);
                    // A caption link is not opened.
                    Assert.False(caption.LinkClickedArgs.OpenLink);
                }
                finally
                {
                    Finish(form);
                }
            }
        }

        [Fact]
        public void CloseButton_AsksFirst_AndCancelKeepsTheAlertOpen()
        {
            using (FakeQuoteProxy proxy = new FakeQuoteProxy())
            {
                frmMain form = Started();
                // A close-button request shows a modal prompt, which blocks the Raise call below;
                // this WinForms timer ticks inside the prompt's message loop and closes every form
                // except the main one, recording the caption it saw.
                Timer closer = new Timer { Interval = 100 };
                string asked = null;
                closer.Tick += (s, e) =>
                {
                    foreach (Form open in Application.OpenForms.Cast<Form>().Where(f => f != form).ToList())
                    {
                        asked = open.Text;
                        open.Close();
                    }
                };
                try
                {
                    UltraDesktopAlert alert = AlertOf(Watcher(form));
                    UltraDesktopAlertWindowInfo window = OpenWindows(alert).Single();
                    closer.Start();
                    Raise(alert, "OnDesktopAlertClosing", new DesktopAlertClosingEventArgs(window, DesktopAlertCloseReason.CloseButtonClicked));
                    // The prompt's caption is the Title resource; closing it without a choice
                    // leaves the alert open and the watcher running.
                    Assert.Equal(Properties.Resources.Title, asked);
                    Assert.True(alert.IsOpen(window));
                    Assert.NotNull(Watcher(form));
                }
                finally
                {
                    closer.Stop();
                    closer.Dispose();
                    Finish(form);
                }
            }
        }

        [Fact]
        public void AlertCriteria_DecideWhichPriceChangesAlert()
        {
            using (frmMain form = new frmMain())
            {
                StockWatcher watcher = new StockWatcher("MSFT", 1, form, ScreenPosition.BottomRight, true);
                // Calls the private AnalyzeData on one watcher; the watcher keeps state between
                // calls, so the order of the calls below matters.
                Func<string, string, string, StockWatcherAlertType> analyze = (last, high, low) =>
                    (StockWatcherAlertType)typeof(StockWatcher).GetMethod("AnalyzeData", Instance).Invoke(watcher, new object[] { new StockQuoteData(FakeQuoteProxy.QuoteXml("MSFT", "M", last, high, low, "1")) });

                // Under the default criteria the first price is a change, and repeating that same
                // price gives None.
                Assert.Equal(StockWatcherAlertType.Changed, analyze("10", "12", "9"));
                // The same price again gives no alert.
                Assert.Equal(StockWatcherAlertType.None, analyze("10", "12", "9"));

                watcher.AlertCriteria = StockWatcherAlertCriteria.NewLowOrHigh;
                // Under NewLowOrHigh a last price equal to the day's high of 12 is NewHigh, one
                // equal to the low of 9 is NewLow, and 11 between them is None.
                Assert.Equal(StockWatcherAlertType.NewHigh, analyze("12", "12", "9"));
                Assert.Equal(StockWatcherAlertType.NewLow, analyze("9", "12", "9"));
                Assert.Equal(StockWatcherAlertType.None, analyze("11", "12", "9"));

                watcher.AlertCriteria = StockWatcherAlertCriteria.ThresholdExceeded;
                watcher.LowThreshold = 5;
                watcher.HighThreshold = 20;
                // With thresholds of 5 and 20, a price of 21 exceeds the high one and 4 falls
                // below the low one.
                Assert.Equal(StockWatcherAlertType.HighThresholdExceeded, analyze("21", "21", "9"));
                Assert.Equal(StockWatcherAlertType.LowThresholdExceeded, analyze("4", "21", "4"));
                // A price equal to a threshold does not exceed it.
                Assert.Equal(StockWatcherAlertType.None, analyze("20", "21", "4"));
            }
        }

        [Fact]
        public void QuoteData_ReadsTheServicesXml_AndSkipsWhatDoesNotParse()
        {
            // The high is given as text that is not a number, to check the fallback for fields
            // that do not parse.
            StockQuoteData data = new StockQuoteData(FakeQuoteProxy.QuoteXml("IBM", "International Business Machines", "120.50", "not a number", "119.00", "42"));
            Assert.Equal("IBM", data.Symbol);
            Assert.Equal("International Business Machines", data.Name);
            Assert.Equal(120.5M, data.CurrentPrice);
            // A high that does not parse stays 0, so the current price stands for it.
            Assert.Equal(120.5M, data.High);
            Assert.Equal(119M, data.Low);
            Assert.Equal(42, data.Volume);
            // An empty string yields a quote whose current price is 0.
            Assert.Equal(0M, new StockQuoteData("").CurrentPrice);
        }
    }
}
