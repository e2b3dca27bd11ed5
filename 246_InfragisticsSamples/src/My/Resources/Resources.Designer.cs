namespace Infragistics.Samples.My.Resources
{
    /// <summary>A strongly-typed resource class, for looking up localized strings, etc.</summary>
    internal static class Resources
    {
        private static global::System.Resources.ResourceManager resourceMan;

        internal static global::System.Resources.ResourceManager ResourceManager
        {
            get
            {
                if (resourceMan == null)
                    resourceMan = new global::System.Resources.ResourceManager("Infragistics.Samples.Resources", typeof(Resources).Assembly);
                return resourceMan;
            }
        }

        internal static global::System.Globalization.CultureInfo Culture { get; set; }

        internal static string SampleTitle { get { return ResourceManager.GetString("SampleTitle", Culture); } }
        internal static string CodeViewer { get { return ResourceManager.GetString("CodeViewer", Culture); } }
        internal static string CS_CodeViewerFilePath { get { return ResourceManager.GetString("CS_CodeViewerFilePath", Culture); } }
        internal static string VB_CodeViewerFilePath { get { return ResourceManager.GetString("VB_CodeViewerFilePath", Culture); } }
    }
}
