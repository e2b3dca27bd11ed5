/*
 * Wraps a WinForms Timer from Utilities.CreateTimer as a repeating tick source on the UI thread.
 * OnTick stops the underlying timer before raising Tick and restarts it only if the timer is still
 * enabled. As a result each interval is counted from the end of the previous handler, and a
 * handler that calls Stop ends the cycle.
 */
using Infragistics.Portable.Runtime;
using Infragistics.Win;
using System;
using System.Windows.Forms;

namespace Infragistics.Controls.Core
{
    /// <summary>
    /// A timer class that uses the Windows.Forms.Timer to implement a timer that runs on the main/UI thread.
    /// </summary>
    internal class PlatformTimer
    {
        private const int DefaultInterval= 100;

        private bool _isEnabled;
        private Timer _timer;

        internal PlatformTimer()
        {
            _timer = Utilities.CreateTimer();
            _timer.Tick += (o, e) => { OnTick(); };
            Interval = DefaultInterval;
        }

        public int Interval
        {
            get 
            {
                return _timer.Interval;
            }
            set
            {
                // Values below 1 are clamped, so 0 or -5 become a 1 ms interval.
                _timer.Interval = Math.Max(value, 1);
            }
        }

        public bool IsEnabled
        {
            get
            {
                return _isEnabled;
            }
        }

        public event EventHandler<EventArgs> Tick;

        private void OnTick()
        {
            _timer.Stop();
            var handler = this.Tick;

            if (handler != null)
            {
                handler(this, EventArgs.Empty);
            }

            if (_isEnabled)
            {
                Start();
            }
        }

        public void Start()
        {
            // Stopping first resets the countdown, so calling Start on a running timer restarts
            // its interval.
            Stop();

            if (_isEnabled)
                return;

            _isEnabled = true;
            _timer.Start();
        }

        public void Stop()
        {
            _isEnabled = false;
            _timer.Stop();
        }

    }
}
