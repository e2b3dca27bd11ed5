/*
 * Holds the file search pattern for sample solution files as a static, mutable field.
 */
namespace Infragistics.SamplesBrowser
{
    public class SamplesManager
    {

        #region Constructor
        /// <summary>
        /// Constructor
        /// </summary>
        public SamplesManager() { }
        #endregion


        #region Public variables
        /// <summary>
        /// Matches any .sln name ending in Samples, e.g. "GridSamples.sln".
        /// </summary>
        public static string SamplesSolutionPattern = "*Samples.sln";
        #endregion
    }
}
