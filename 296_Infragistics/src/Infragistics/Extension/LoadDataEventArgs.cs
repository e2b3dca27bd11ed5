using System;

namespace Infragistics.Extension
{
    /// <summary>
    /// The outcome of a data load: the loaded data, or the error that stopped it.
    /// </summary>
    public class LoadDataEventArgs : EventArgs
    {
        public LoadDataEventArgs(Exception error)
        {
            this.Error = error;
        }

        public LoadDataEventArgs(object data)
        {
            this.Data = data;
        }

        public object Data { get; private set; }
        public Exception Error { get; private set; }
    }
}
