// Stand-in for the vendor control library (not its code): the triangulation of a triangulation (.itf) file; raises ImportCompleted once its source is set. The stand-in reads no triangles: its triangulation stays empty, and a missing file is the event's error.
using System;
using System.ComponentModel;
using System.IO;

namespace Infragistics.Win.DataVisualization
{
    public class ItfConverter
    {
        private Uri source;

        public event AsyncCompletedEventHandler ImportCompleted;

        public TriangulationSource TriangulationSource { get; } = new TriangulationSource();

        public Uri Source
        {
            get { return this.source; }
            set
            {
                this.source = value;
                Exception error = value != null && value.IsFile && !File.Exists(value.LocalPath) ? new FileNotFoundException("The file was not found.", value.LocalPath) : null;
                AsyncCompletedEventHandler handler = this.ImportCompleted;
                if (value != null && handler != null)
                    handler(this, new AsyncCompletedEventArgs(error, false, null));
            }
        }
    }
}
