// IFeatureBrowserView (what FeatureBrowserController needs of its view; MainForm implements it) is in none of this
// part's files: written from its two users.
using System;
using Infragistics.Guidance.WinForms.FeatureBrowser.Domain;

namespace Infragistics.Guidance.WinForms.FeatureBrowser.UI
{
    public interface IFeatureBrowserView
    {
        /// <summary>Raised when the user asks to run a sample or open its code.</summary>
        event EventHandler<OpenSampleEventArgs> OpenSample;

        /// <summary>Raised when the user searches; the handler sets the matching samples.</summary>
        event EventHandler<RequestMatchingSamplesEventArgs> RequestMatchingSamples;

        /// <summary>Shows the categories with their sub-categories and samples.</summary>
        void SetDataSource(CategoryCollection categories);
    }
}
