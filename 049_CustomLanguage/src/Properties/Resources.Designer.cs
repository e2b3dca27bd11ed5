namespace CustomLanguage.Properties {
    /// <summary>The part's strings (Properties/Resources.resx).</summary>
    [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0")]
    internal class Resources {
        private static global::System.Resources.ResourceManager resourceMan;

        internal static global::System.Resources.ResourceManager ResourceManager {
            get {
                if (resourceMan == null)
                    resourceMan = new global::System.Resources.ResourceManager("CustomLanguage.Properties.Resources", typeof(Resources).Assembly);
                return resourceMan;
            }
        }

        internal static global::System.Globalization.CultureInfo Culture { get; set; }

        internal static string Attributes {
            get { return ResourceManager.GetString("Attributes", Culture); }
        }

        internal static string CData {
            get { return ResourceManager.GetString("CData", Culture); }
        }

        internal static string CodeViewerTitle {
            get { return ResourceManager.GetString("CodeViewerTitle", Culture); }
        }

        internal static string CS_CodeViewerFilePath {
            get { return ResourceManager.GetString("CS_CodeViewerFilePath", Culture); }
        }

        internal static string Entities {
            get { return ResourceManager.GetString("Entities", Culture); }
        }

        internal static string ErrorString {
            get { return ResourceManager.GetString("ErrorString", Culture); }
        }

        internal static string PlainText {
            get { return ResourceManager.GetString("PlainText", Culture); }
        }

        internal static string SampleTitle {
            get { return ResourceManager.GetString("SampleTitle", Culture); }
        }

        internal static string VB_CodeViewerFilePath {
            get { return ResourceManager.GetString("VB_CodeViewerFilePath", Culture); }
        }
    }
}
