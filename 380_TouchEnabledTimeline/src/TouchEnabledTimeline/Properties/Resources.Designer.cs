namespace TouchEnabledTimeline.Properties {
    
    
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
                    resourceMan = new global::System.Resources.ResourceManager("TouchEnabledTimeline.Properties.Resources", typeof(Resources).Assembly);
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

        internal static string Button_Enable_Touch {
            get {
                return ResourceManager.GetString("Button_Enable_Touch", resourceCulture);
            }
        }

        internal static string Button_Disable_Touch {
            get {
                return ResourceManager.GetString("Button_Disable_Touch", resourceCulture);
            }
        }

        internal static string Time_Minutes {
            get {
                return ResourceManager.GetString("Time_Minutes", resourceCulture);
            }
        }

        internal static string Time_Days {
            get {
                return ResourceManager.GetString("Time_Days", resourceCulture);
            }
        }

        internal static string Time_Months {
            get {
                return ResourceManager.GetString("Time_Months", resourceCulture);
            }
        }

        internal static string Appointment_1_Text {
            get {
                return ResourceManager.GetString("Appointment_1_Text", resourceCulture);
            }
        }

        internal static string Appointment_2_Text {
            get {
                return ResourceManager.GetString("Appointment_2_Text", resourceCulture);
            }
        }

        internal static string Appointment_3_Text {
            get {
                return ResourceManager.GetString("Appointment_3_Text", resourceCulture);
            }
        }

        internal static string Appointment_4_Text {
            get {
                return ResourceManager.GetString("Appointment_4_Text", resourceCulture);
            }
        }

        internal static string Owner_1 {
            get {
                return ResourceManager.GetString("Owner_1", resourceCulture);
            }
        }

        internal static string Owner_2 {
            get {
                return ResourceManager.GetString("Owner_2", resourceCulture);
            }
        }

        internal static string Owner_3 {
            get {
                return ResourceManager.GetString("Owner_3", resourceCulture);
            }
        }

        internal static string Owner_4 {
            get {
                return ResourceManager.GetString("Owner_4", resourceCulture);
            }
        }
    }
}
