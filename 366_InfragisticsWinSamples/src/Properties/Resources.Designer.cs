namespace Infragistics.Win.Samples.Properties {
    
    
    /// <summary>
    ///   A strongly-typed resource class, for looking up localized strings, etc.
    /// </summary>
    [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0")]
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
                    resourceMan = new global::System.Resources.ResourceManager("Infragistics.Win.Samples.Properties.Resources", typeof(Resources).Assembly);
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

        internal static string ContinueString {
            get {
                return ResourceManager.GetString("ContinueString", resourceCulture);
            }
        }

        internal static string Courtesy {
            get {
                return ResourceManager.GetString("Courtesy", resourceCulture);
            }
        }

        internal static string DataHistory {
            get {
                return ResourceManager.GetString("DataHistory", resourceCulture);
            }
        }

        internal static string High {
            get {
                return ResourceManager.GetString("High", resourceCulture);
            }
        }

        internal static string History {
            get {
                return ResourceManager.GetString("History", resourceCulture);
            }
        }

        internal static string Last {
            get {
                return ResourceManager.GetString("Last", resourceCulture);
            }
        }

        internal static string Low {
            get {
                return ResourceManager.GetString("Low", resourceCulture);
            }
        }

        internal static string NoMore {
            get {
                return ResourceManager.GetString("NoMore", resourceCulture);
            }
        }

        internal static string Price {
            get {
                return ResourceManager.GetString("Price", resourceCulture);
            }
        }

        internal static string QuoteTime {
            get {
                return ResourceManager.GetString("QuoteTime", resourceCulture);
            }
        }

        internal static string Start {
            get {
                return ResourceManager.GetString("Start", resourceCulture);
            }
        }

        internal static string Stop {
            get {
                return ResourceManager.GetString("Stop", resourceCulture);
            }
        }

        internal static string Title {
            get {
                return ResourceManager.GetString("Title", resourceCulture);
            }
        }

        internal static string Volume {
            get {
                return ResourceManager.GetString("Volume", resourceCulture);
            }
        }
    }
}
