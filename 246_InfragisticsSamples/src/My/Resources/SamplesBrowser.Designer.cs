namespace Infragistics.Samples.My.Resources
{
    /// <summary>A strongly-typed resource class for the sample's entry in the samples browser.</summary>
    internal static class SamplesBrowser
    {
        private static global::System.Resources.ResourceManager resourceMan;

        internal static global::System.Resources.ResourceManager ResourceManager
        {
            get
            {
                if (resourceMan == null)
                    resourceMan = new global::System.Resources.ResourceManager("Infragistics.Samples.Resources.SamplesBrowser.SamplesBrowser", typeof(SamplesBrowser).Assembly);
                return resourceMan;
            }
        }

        internal static global::System.Globalization.CultureInfo Culture { get; set; }

        internal static string SampleDescription { get { return ResourceManager.GetString("SampleDescription", Culture); } }
    }
}
