/*
 * Carries the sample to open and the way to open it to event handlers. Both values are set once in
 * the constructor and exposed read-only, so handlers cannot change them.
 */
using System;
using Infragistics.Guidance.WinForms.FeatureBrowser.Domain;

namespace Infragistics.Guidance.WinForms.FeatureBrowser.UI
{
    public class OpenSampleEventArgs : EventArgs
    {
        private OpenSampleAs _openSampleAs;
        private Sample _sample;

        public OpenSampleEventArgs(Sample sample, OpenSampleAs openSampleAs)
        {
            _sample = sample;
            _openSampleAs = openSampleAs;
        }

        public OpenSampleAs OpenSampleAs
        {
            get { return _openSampleAs; }
        }

        public Sample Sample
        {
            get { return _sample; }
        }
    }
}
