namespace CustomLanguage.Resources.SamplesBrowser {
    /// <summary>What the samples browser shows for this sample (SamplesBrowser.resx).</summary>
    [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0")]
    internal class SamplesBrowser {
        private static global::System.Resources.ResourceManager resourceMan;

        internal static global::System.Resources.ResourceManager ResourceManager {
            get {
                if (resourceMan == null)
                    resourceMan = new global::System.Resources.ResourceManager("CustomLanguage.Resources.SamplesBrowser.SamplesBrowser", typeof(SamplesBrowser).Assembly);
                return resourceMan;
            }
        }

        internal static global::System.Globalization.CultureInfo Culture { get; set; }

        internal static string Controls {
            get { return ResourceManager.GetString("Controls", Culture); }
        }

        internal static string DisplayText {
            get { return ResourceManager.GetString("DisplayText", Culture); }
        }

        internal static string FeatureCategories {
            get { return ResourceManager.GetString("FeatureCategories", Culture); }
        }

        internal static string SampleDescription {
            get { return ResourceManager.GetString("SampleDescription", Culture); }
        }

        internal static string SampleName {
            get { return ResourceManager.GetString("SampleName", Culture); }
        }
    }
}
