using System;
using System.ComponentModel;
using System.Web.Services;
using System.Web.Services.Protocols;

namespace Infragistics.Win.Samples
{
    /// <summary>
    /// The result of a GetQuote call: the quote, or the exception that ended the call.
    /// </summary>
    public class QuoteCompletedEventArgs : AsyncCompletedEventArgs
    {
        private object[] results;
        private Exception exception = null;

        internal QuoteCompletedEventArgs(object[] results, Exception exception, bool cancelled, object userState)
            : base(exception, cancelled, userState)
        {
            this.results = results;
        }

        /// <summary>Null after a failed or cancelled call, whose exception is then kept.</summary>
        private string Result
        {
            get
            {
                try
                {
                    this.RaiseExceptionIfNecessary();
                }
                catch (Exception ex)
                {
                    this.exception = ex;
                    return null;
                }
                return (string)this.results[0];
            }
        }

        /// <summary>A new StockQuoteData on every read; null after a failed or cancelled call.</summary>
        public StockQuoteData Data
        {
            get
            {
                string result = this.Result;
                return result == null ? null : new StockQuoteData(result);
            }
        }

        public Exception Exception
        {
            get
            {
                // Reading Result is what fills the exception.
                string result = this.Result;
                return this.exception;
            }
        }
    }

    /// <summary>
    /// The stock quote web service's client: one asynchronous GetQuote request at a time for the
    /// symbol given to the constructor.
    /// </summary>
    [DesignerCategory("code")]
    [WebServiceBinding(Name = "StockQuoteSoap", Namespace = "http://www.webserviceX.NET/")]
    public class StockQuoteWebProxy : SoapHttpClientProtocol
    {
        private System.Threading.SendOrPostCallback getQuoteOperationCompleted;
        private string symbol = string.Empty;
        private bool requestPending = false;

        public StockQuoteWebProxy(string symbol)
        {
            this.symbol = symbol;
            this.Url = "http://webservicex.net/stockquote.asmx";
        }

        [SoapDocumentMethod("http://www.webserviceX.NET/GetQuote", RequestNamespace = "http://www.webserviceX.NET/", ResponseNamespace = "http://www.webserviceX.NET/", Use = System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle = SoapParameterStyle.Wrapped)]
        public string GetQuote(string symbol)
        {
            object[] results = this.Invoke("GetQuote", new object[] { symbol });
            return (string)results[0];
        }

        public bool GetQuoteAsync()
        {
            return this.GetQuoteAsync(null);
        }

        /// <summary>Sends the constructor's symbol; returns false without sending while a request is pending.</summary>
        public bool GetQuoteAsync(object userState)
        {
            if (this.requestPending)
                return false;

            if (this.getQuoteOperationCompleted == null)
                this.getQuoteOperationCompleted = new System.Threading.SendOrPostCallback(this.OnGetQuoteOperationCompleted);

            this.requestPending = true;
            this.InvokeAsync("GetQuote", new object[] { this.symbol }, this.getQuoteOperationCompleted, userState);
            return true;
        }

        private void OnGetQuoteOperationCompleted(object arg)
        {
            // Cleared before QuoteCompleted is raised, so a handler can start the next request.
            this.requestPending = false;

            InvokeCompletedEventArgs invokeArgs = (InvokeCompletedEventArgs)arg;
            if (this.QuoteCompleted != null)
                this.QuoteCompleted(this, new QuoteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
        }

        public new void CancelAsync(object userState)
        {
            base.CancelAsync(userState);
            this.requestPending = false;
        }

        public event QuoteCompletedHandler QuoteCompleted;

        public bool RequestPending
        {
            get { return this.requestPending; }
        }

        public string ProviderName
        {
            get { return "http://www.webservicex.net"; }
        }

        public string Symbol
        {
            get { return this.symbol; }
        }
    }
}
