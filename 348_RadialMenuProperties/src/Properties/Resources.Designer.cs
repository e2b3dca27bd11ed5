namespace RadialMenuProperties.Properties {
    
    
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
                    resourceMan = new global::System.Resources.ResourceManager("RadialMenuProperties.Properties.Resources", typeof(Resources).Assembly);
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

        internal static string SampleTitle {
            get {
                return ResourceManager.GetString("SampleTitle", resourceCulture);
            }
        }

        internal static string CodeViewerTitle {
            get {
                return ResourceManager.GetString("CodeViewerTitle", resourceCulture);
            }
        }

        internal static string CS_CodeViewerFilePath {
            get {
                return ResourceManager.GetString("CS_CodeViewerFilePath", resourceCulture);
            }
        }

        internal static string VB_CodeViewerFilePath {
            get {
                return ResourceManager.GetString("VB_CodeViewerFilePath", resourceCulture);
            }
        }

        internal static string Tool_Caption_Bold {
            get {
                return ResourceManager.GetString("Tool_Caption_Bold", resourceCulture);
            }
        }

        internal static string Tool_Caption_Fill {
            get {
                return ResourceManager.GetString("Tool_Caption_Fill", resourceCulture);
            }
        }

        internal static string Tool_Caption_Font {
            get {
                return ResourceManager.GetString("Tool_Caption_Font", resourceCulture);
            }
        }

        internal static string Tool_Caption_FontSize {
            get {
                return ResourceManager.GetString("Tool_Caption_FontSize", resourceCulture);
            }
        }

        internal static string Tool_Caption_Highlight {
            get {
                return ResourceManager.GetString("Tool_Caption_Highlight", resourceCulture);
            }
        }

        internal static string Tool_Caption_Italic {
            get {
                return ResourceManager.GetString("Tool_Caption_Italic", resourceCulture);
            }
        }

        internal static string Tool_Caption_List {
            get {
                return ResourceManager.GetString("Tool_Caption_List", resourceCulture);
            }
        }

        internal static string Tool_Caption_Underline {
            get {
                return ResourceManager.GetString("Tool_Caption_Underline", resourceCulture);
            }
        }

        internal static global::System.Drawing.Bitmap Bold {
            get {
                object obj = ResourceManager.GetObject("Bold", resourceCulture);
                return ((global::System.Drawing.Bitmap)(obj));
            }
        }

        internal static global::System.Drawing.Bitmap FontSize {
            get {
                object obj = ResourceManager.GetObject("FontSize", resourceCulture);
                return ((global::System.Drawing.Bitmap)(obj));
            }
        }

        internal static global::System.Drawing.Bitmap Italic {
            get {
                object obj = ResourceManager.GetObject("Italic", resourceCulture);
                return ((global::System.Drawing.Bitmap)(obj));
            }
        }

        internal static global::System.Drawing.Bitmap List {
            get {
                object obj = ResourceManager.GetObject("List", resourceCulture);
                return ((global::System.Drawing.Bitmap)(obj));
            }
        }

        internal static global::System.Drawing.Bitmap Underline {
            get {
                object obj = ResourceManager.GetObject("Underline", resourceCulture);
                return ((global::System.Drawing.Bitmap)(obj));
            }
        }
    }
}
