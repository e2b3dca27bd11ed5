namespace ShowToolTip_Method_CS.Properties {
    
    
    /// <summary>
    ///   A strongly-typed resource class, for looking up localized strings, etc.
    /// </summary>
    [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0")]
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
    [global::System.Runtime.CompilerServices.CompilerGeneratedAttribute()]
    internal class Strings {
        
        private static global::System.Resources.ResourceManager resourceMan;
        
        private static global::System.Globalization.CultureInfo resourceCulture;
        
        internal Strings() {
        }
        
        internal static global::System.Resources.ResourceManager ResourceManager {
            get {
                if (object.ReferenceEquals(resourceMan, null)) {
                    resourceMan = new global::System.Resources.ResourceManager("ShowToolTip_Method_CS.Properties.Strings", typeof(Strings).Assembly);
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

        internal static string Tooltip1Append1 {
            get {
                return ResourceManager.GetString("Tooltip1Append1", resourceCulture);
            }
        }

        internal static string Tooltip1Append2 {
            get {
                return ResourceManager.GetString("Tooltip1Append2", resourceCulture);
            }
        }

        internal static string Tooltip2Append1 {
            get {
                return ResourceManager.GetString("Tooltip2Append1", resourceCulture);
            }
        }

        internal static string Tooltip2Append2 {
            get {
                return ResourceManager.GetString("Tooltip2Append2", resourceCulture);
            }
        }

        internal static string Tooltip3Append1 {
            get {
                return ResourceManager.GetString("Tooltip3Append1", resourceCulture);
            }
        }

        internal static string Tooltip3Append2 {
            get {
                return ResourceManager.GetString("Tooltip3Append2", resourceCulture);
            }
        }

        internal static string Tooltip4Append1 {
            get {
                return ResourceManager.GetString("Tooltip4Append1", resourceCulture);
            }
        }

        internal static string Tooltip4Append2 {
            get {
                return ResourceManager.GetString("Tooltip4Append2", resourceCulture);
            }
        }

        internal static string Tooltip5Append1 {
            get {
                return ResourceManager.GetString("Tooltip5Append1", resourceCulture);
            }
        }

        internal static string Tooltip5Append2 {
            get {
                return ResourceManager.GetString("Tooltip5Append2", resourceCulture);
            }
        }

        internal static string Tooltip6Append1 {
            get {
                return ResourceManager.GetString("Tooltip6Append1", resourceCulture);
            }
        }

        internal static string Tooltip6Append2 {
            get {
                return ResourceManager.GetString("Tooltip6Append2", resourceCulture);
            }
        }

        internal static string Tooltip7Append1 {
            get {
                return ResourceManager.GetString("Tooltip7Append1", resourceCulture);
            }
        }

        internal static string Tooltip7Append2 {
            get {
                return ResourceManager.GetString("Tooltip7Append2", resourceCulture);
            }
        }

        internal static string Tooltip8Append1 {
            get {
                return ResourceManager.GetString("Tooltip8Append1", resourceCulture);
            }
        }

        internal static string Tooltip8Append2 {
            get {
                return ResourceManager.GetString("Tooltip8Append2", resourceCulture);
            }
        }
    }
}
