/*
 * Event data for a search request. The raiser supplies the search text at construction, and a
 * handler answers by assigning MatchingSamples, which stays null until a handler sets it.
 */
using System;
using Infragistics.Guidance.WinForms.FeatureBrowser.Domain;

namespace Infragistics.Guidance.WinForms.FeatureBrowser.UI
{
    public class RequestMatchingSamplesEventArgs : EventArgs
    {
        private string _searchText;
        private SampleCollection _matchingSamples;

        public RequestMatchingSamplesEventArgs(string searchText)
        {
            _searchText = searchText;
        }

        public string SearchText
        {
            get { return _searchText; }
        }

        /// <summary>
        /// Settable so that a handler can pass its result back through the arguments.
        /// </summary>
        public SampleCollection MatchingSamples
        {
            get { return _matchingSamples; }
            set { _matchingSamples = value; }
        }
    }
}
