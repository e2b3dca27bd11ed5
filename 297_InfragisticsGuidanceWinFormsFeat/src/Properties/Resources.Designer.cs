namespace Infragistics.Guidance.WinForms.FeatureBrowser.Properties {
    
    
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
                    resourceMan = new global::System.Resources.ResourceManager("Infragistics.Guidance.WinForms.FeatureBrowser.Properties.Resources", typeof(Resources).Assembly);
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

        internal static string DataBaseFileName {
            get {
                return ResourceManager.GetString("DataBaseFileName", resourceCulture);
            }
        }

        internal static string DescriptionBox_GettingStarted {
            get {
                return ResourceManager.GetString("DescriptionBox_GettingStarted", resourceCulture);
            }
        }

        internal static string ErrorMsg_DataDirDoesNotExist {
            get {
                return ResourceManager.GetString("ErrorMsg_DataDirDoesNotExist", resourceCulture);
            }
        }

        internal static string ErrorMsg_DataDirRegistryKeyIsMissing {
            get {
                return ResourceManager.GetString("ErrorMsg_DataDirRegistryKeyIsMissing", resourceCulture);
            }
        }

        internal static string ErrorMsg_DatabaseDoesNotExist {
            get {
                return ResourceManager.GetString("ErrorMsg_DatabaseDoesNotExist", resourceCulture);
            }
        }

        internal static string ErrorMsg_MissingRegKey {
            get {
                return ResourceManager.GetString("ErrorMsg_MissingRegKey", resourceCulture);
            }
        }

        internal static string ErrorTitle_MissingRegKey {
            get {
                return ResourceManager.GetString("ErrorTitle_MissingRegKey", resourceCulture);
            }
        }

        internal static string MsgBox_SampleDoesNotExist {
            get {
                return ResourceManager.GetString("MsgBox_SampleDoesNotExist", resourceCulture);
            }
        }

        internal static string MsgBox_SampleDoesNotExistTitle {
            get {
                return ResourceManager.GetString("MsgBox_SampleDoesNotExistTitle", resourceCulture);
            }
        }

        internal static string SearchLabel_DisplayText {
            get {
                return ResourceManager.GetString("SearchLabel_DisplayText", resourceCulture);
            }
        }

        internal static string SelectedSampleHeader_SubcategoryToSampleSeparator {
            get {
                return ResourceManager.GetString("SelectedSampleHeader_SubcategoryToSampleSeparator", resourceCulture);
            }
        }

        internal static string ToolTip_DoubleClickToRunSample {
            get {
                return ResourceManager.GetString("ToolTip_DoubleClickToRunSample", resourceCulture);
            }
        }

        internal static string ToolTip_NewSample {
            get {
                return ResourceManager.GetString("ToolTip_NewSample", resourceCulture);
            }
        }
    }
}
