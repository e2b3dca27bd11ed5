using System;
using System.Diagnostics;

namespace Infragistics.Extension
{
    public static class Errors
    {
        /// <summary>
        /// Writes the message, the file it concerns and the exception's message to the trace listeners.
        /// </summary>
        public static void ReportError(string message, string path, Exception e)
        {
            Trace.TraceError("{0}: {1}\n{2}", message, path, e.Message);
        }
    }
}
