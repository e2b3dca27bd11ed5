/*
 * Event data naming the selected sample. The sample is fixed at construction and exposed
 * read-only, stored exactly as given.
 */
using System;
using Infragistics.Guidance.WinForms.FeatureBrowser.Domain;

namespace Infragistics.Guidance.WinForms.FeatureBrowser.UI
{
    public class SampleSelectedEventArgs : EventArgs
    {
        private Sample _sample;

        public SampleSelectedEventArgs(Sample sample)
        {
            _sample = sample;
        }

        public Sample Sample
        {
            get { return _sample; }
        }
    }
}
