using System;


namespace Infragistics.Extension
{
    public class EarthquakeDataProvider
    {
        #region Events
        /// <summary>
        /// Occurs when the data has loaded
        /// </summary>
        public event EventHandler<EventArgs> LoadingDataCompleted;

        /// <summary>
        /// Called when [loading data completed].
        /// </summary>
        /// <param name="eventArgs">The <see cref="System.EventArgs"/> instance containing the event data.</param>
        protected void OnLoadingDataCompleted(EventArgs eventArgs)
        {
            // Copying the delegate first means a handler removed on another thread between the
            // check and the call cannot cause a null invocation.
            var handler = LoadingDataCompleted;
            if (handler != null) handler(this, eventArgs);
        }
        #endregion 
    
    }
}
