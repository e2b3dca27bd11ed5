namespace Infragistics.Win.Misc.Samples.Properties {
    
    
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
                    resourceMan = new global::System.Resources.ResourceManager("Infragistics.Win.Misc.Samples.Properties.Resources", typeof(Resources).Assembly);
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

        internal static string Doctor_Specialty_Cardiology {
            get {
                return ResourceManager.GetString("Doctor_Specialty_Cardiology", resourceCulture);
            }
        }

        internal static string Doctor_Specialty_Gastroenterology {
            get {
                return ResourceManager.GetString("Doctor_Specialty_Gastroenterology", resourceCulture);
            }
        }

        internal static string Doctor_Specialty_General {
            get {
                return ResourceManager.GetString("Doctor_Specialty_General", resourceCulture);
            }
        }

        internal static string Hospital_JohnsHopkins {
            get {
                return ResourceManager.GetString("Hospital_JohnsHopkins", resourceCulture);
            }
        }

        internal static string Hospital_NYPresbyterian {
            get {
                return ResourceManager.GetString("Hospital_NYPresbyterian", resourceCulture);
            }
        }

        internal static string Hospital_UCLA {
            get {
                return ResourceManager.GetString("Hospital_UCLA", resourceCulture);
            }
        }

        internal static string frmMain_Text {
            get {
                return ResourceManager.GetString("frmMain_Text", resourceCulture);
            }
        }
    }
}
