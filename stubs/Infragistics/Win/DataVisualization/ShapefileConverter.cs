// Stand-in for the vendor control library (not its code): the records of a shapefile and its database file; raises ImportCompleted once both sources are set.
using System;
using System.Collections.ObjectModel;
using System.ComponentModel;
using System.IO;

namespace Infragistics.Win.DataVisualization
{
    public class ShapefileConverter : ObservableCollection<ShapefileRecord>
    {
        private Uri shapefileSource;
        private Uri databaseSource;

        public event AsyncCompletedEventHandler ImportCompleted;

        public Uri ShapefileSource
        {
            get { return this.shapefileSource; }
            set { this.shapefileSource = value; this.Import(); }
        }

        public Uri DatabaseSource
        {
            get { return this.databaseSource; }
            set { this.databaseSource = value; this.Import(); }
        }

        /// <summary>With both sources set, ImportCompleted is raised; the stand-in reads no shapes, and a missing file is the event's error.</summary>
        private void Import()
        {
            if (this.shapefileSource == null || this.databaseSource == null)
                return;
            Exception error = null;
            foreach (Uri source in new[] { this.shapefileSource, this.databaseSource })
                if (source.IsFile && !File.Exists(source.LocalPath))
                    error = new FileNotFoundException("The file was not found.", source.LocalPath);
            AsyncCompletedEventHandler handler = this.ImportCompleted;
            if (handler != null)
                handler(this, new AsyncCompletedEventArgs(error, false, null));
        }
    }
}
