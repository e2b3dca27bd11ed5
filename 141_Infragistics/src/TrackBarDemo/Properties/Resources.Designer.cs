namespace TrackBarDemo.Properties {
    /// <summary>
    ///   A strongly-typed resource class, for looking up localized strings, etc.
    /// </summary>
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
    [global::System.Runtime.CompilerServices.CompilerGeneratedAttribute()]
    internal class Resources {

        private static global::System.Resources.ResourceManager resourceMan;

        private static global::System.Globalization.CultureInfo resourceCulture;

        internal Resources() {
        }

        internal static global::System.Resources.ResourceManager ResourceManager {
            get {
                if (object.ReferenceEquals(resourceMan, null)) {
                    resourceMan = new global::System.Resources.ResourceManager("TrackBarDemo.Properties.Resources", typeof(Resources).Assembly);
                }
                return resourceMan;
            }
        }

        internal static global::System.Globalization.CultureInfo Culture {
            get {
                return resourceCulture;
            }
            set {
                resourceCulture = value;
            }
        }

        internal static string Brightness {
            get {
                return ResourceManager.GetString("Brightness", resourceCulture);
            }
        }

        internal static string CS_CodeViewerFilePath {
            get {
                return ResourceManager.GetString("CS_CodeViewerFilePath", resourceCulture);
            }
        }

        internal static string CodeViewerTitle {
            get {
                return ResourceManager.GetString("CodeViewerTitle", resourceCulture);
            }
        }

        internal static string Hue {
            get {
                return ResourceManager.GetString("Hue", resourceCulture);
            }
        }

        internal static string RectangleHeight {
            get {
                return ResourceManager.GetString("RectangleHeight", resourceCulture);
            }
        }

        internal static string RectangleWidth {
            get {
                return ResourceManager.GetString("RectangleWidth", resourceCulture);
            }
        }

        internal static string SampleTitle {
            get {
                return ResourceManager.GetString("SampleTitle", resourceCulture);
            }
        }

        internal static string Saturation {
            get {
                return ResourceManager.GetString("Saturation", resourceCulture);
            }
        }

        internal static string Scale {
            get {
                return ResourceManager.GetString("Scale", resourceCulture);
            }
        }

        internal static string VB_CodeViewerFilePath {
            get {
                return ResourceManager.GetString("VB_CodeViewerFilePath", resourceCulture);
            }
        }
    }
}
