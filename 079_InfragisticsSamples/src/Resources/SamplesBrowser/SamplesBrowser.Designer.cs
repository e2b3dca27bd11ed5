namespace Infragistics.Samples.Resources.SamplesBrowser {
    /// <summary>
    ///  Auto-generated strongly typed resource class. 
    /// </summary>
    [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0")]
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
    [global::System.Runtime.CompilerServices.CompilerGeneratedAttribute()]
    internal class SamplesBrowser {
        
        private static global::System.Resources.ResourceManager resourceMan;
        
        private static global::System.Globalization.CultureInfo resourceCulture;
        
        /// <summary>
        /// Initializes a new instance of the class.
        /// </summary>
        internal SamplesBrowser() {
        }
        
        /// <summary>
        ///   Returns the cached ResourceManager instance used by this class.
        /// </summary>
        [global::System.ComponentModel.EditorBrowsableAttribute(global::System.ComponentModel.EditorBrowsableState.Advanced)]
        internal static global::System.Resources.ResourceManager ResourceManager {
            get {
                if (object.ReferenceEquals(resourceMan, null)) {
                    global::System.Resources.ResourceManager temp = new global::System.Resources.ResourceManager("Infragistics.Samples.Resources.SamplesBrowser.SamplesBrowser", typeof(SamplesBrowser).Assembly);
                    resourceMan = temp;
                }
                return resourceMan;
            }
        }
        
        /// <summary>
        ///   Overrides the current thread's CurrentUICulture property for all
        ///   resource lookups using this strongly typed resource class.
        /// </summary>
        [global::System.ComponentModel.EditorBrowsableAttribute(global::System.ComponentModel.EditorBrowsableState.Advanced)]
        internal static global::System.Globalization.CultureInfo Culture {
            get {
                return resourceCulture;
            }
            set {
                resourceCulture = value;
            }
        }
        
        /// <summary>
        ///   Looks up a localized string similar to Data Visualization.
        /// </summary>
        internal static string Controls {
            get {
                return ResourceManager.GetString("Controls", resourceCulture);
            }
        }
        
        /// <summary>
        ///   Looks up a localized string similar to Needle Dragging.
        /// </summary>
        internal static string DisplayText {
            get {
                return ResourceManager.GetString("DisplayText", resourceCulture);
            }
        }
        
        /// <summary>
        ///   Looks up a localized string similar to Gauges.
        /// </summary>
        internal static string FeatureCategories {
            get {
                return ResourceManager.GetString("FeatureCategories", resourceCulture);
            }
        }
        
        /// <summary>
        ///   Looks up a localized resource of type System.Drawing.Bitmap.
        /// </summary>
        internal static System.Drawing.Bitmap Large100 {
            get {
                object obj = ResourceManager.GetObject("Large100", resourceCulture);
                return ((System.Drawing.Bitmap)(obj));
            }
        }
        
        /// <summary>
        ///   Looks up a localized resource of type System.Drawing.Bitmap.
        /// </summary>
        internal static System.Drawing.Bitmap Large140 {
            get {
                object obj = ResourceManager.GetObject("Large140", resourceCulture);
                return ((System.Drawing.Bitmap)(obj));
            }
        }
        
        /// <summary>
        ///   Looks up a localized resource of type System.Drawing.Bitmap.
        /// </summary>
        internal static System.Drawing.Bitmap Large180 {
            get {
                object obj = ResourceManager.GetObject("Large180", resourceCulture);
                return ((System.Drawing.Bitmap)(obj));
            }
        }
        
        /// <summary>
        ///   Looks up a localized resource of type System.Drawing.Bitmap.
        /// </summary>
        internal static System.Drawing.Bitmap Large80 {
            get {
                object obj = ResourceManager.GetObject("Large80", resourceCulture);
                return ((System.Drawing.Bitmap)(obj));
            }
        }
        
        /// <summary>
        ///   Looks up a localized resource of type System.Drawing.Bitmap.
        /// </summary>
        internal static System.Drawing.Bitmap Medium100 {
            get {
                object obj = ResourceManager.GetObject("Medium100", resourceCulture);
                return ((System.Drawing.Bitmap)(obj));
            }
        }
        
        /// <summary>
        ///   Looks up a localized resource of type System.Drawing.Bitmap.
        /// </summary>
        internal static System.Drawing.Bitmap Medium140 {
            get {
                object obj = ResourceManager.GetObject("Medium140", resourceCulture);
                return ((System.Drawing.Bitmap)(obj));
            }
        }
        
        /// <summary>
        ///   Looks up a localized resource of type System.Drawing.Bitmap.
        /// </summary>
        internal static System.Drawing.Bitmap Medium180 {
            get {
                object obj = ResourceManager.GetObject("Medium180", resourceCulture);
                return ((System.Drawing.Bitmap)(obj));
            }
        }
        
        /// <summary>
        ///   Looks up a localized resource of type System.Drawing.Bitmap.
        /// </summary>
        internal static System.Drawing.Bitmap Medium80 {
            get {
                object obj = ResourceManager.GetObject("Medium80", resourceCulture);
                return ((System.Drawing.Bitmap)(obj));
            }
        }
        
        /// <summary>
        ///   Looks up a localized string similar to NeedleDragging_High.
        /// </summary>
        internal static string NeedleDragging_High {
            get {
                return ResourceManager.GetString("NeedleDragging_High", resourceCulture);
            }
        }
        
        /// <summary>
        ///   Looks up a localized string similar to NeedleDragging_Low.
        /// </summary>
        internal static string NeedleDragging_Low {
            get {
                return ResourceManager.GetString("NeedleDragging_Low", resourceCulture);
            }
        }
        
        /// <summary>
        ///   Looks up a localized string similar to NeedleDragging_Medium.
        /// </summary>
        internal static string NeedleDragging_Medium {
            get {
                return ResourceManager.GetString("NeedleDragging_Medium", resourceCulture);
            }
        }
        
        /// <summary>
        ///   Looks up a localized string similar to This sample highlights the interactive dragging capabilities of the UltraGauge and UltraLinearGauge. In this case a needle within the gauge is dragged to give new values to the indicator.
        /// </summary>
        internal static string SampleDescription {
            get {
                return ResourceManager.GetString("SampleDescription", resourceCulture);
            }
        }
        
        /// <summary>
        ///   Looks up a localized string similar to Needle Dragging.
        /// </summary>
        internal static string SampleName {
            get {
                return ResourceManager.GetString("SampleName", resourceCulture);
            }
        }
        
        /// <summary>
        ///   Looks up a localized string similar to 00:00:00.5000000.
        /// </summary>
        internal static string TransitionDuration {
            get {
                return ResourceManager.GetString("TransitionDuration", resourceCulture);
            }
        }
        
        /// <summary>
        ///   Looks up a localized string similar to 16.1.20161.2008.
        /// </summary>
        internal static string VersionCreated {
            get {
                return ResourceManager.GetString("VersionCreated", resourceCulture);
            }
        }
        
        /// <summary>
        ///   Looks up a localized string.
        /// </summary>
        internal static string VersionUpdated {
            get {
                return ResourceManager.GetString("VersionUpdated", resourceCulture);
            }
        }
    }
}
