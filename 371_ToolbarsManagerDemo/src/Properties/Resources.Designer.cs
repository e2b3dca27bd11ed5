namespace ToolbarsManagerDemo.Properties {
    
    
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
                    resourceMan = new global::System.Resources.ResourceManager("ToolbarsManagerDemo.Properties.Resources", typeof(Resources).Assembly);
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

        internal static string AlignCenter {
            get {
                return ResourceManager.GetString("AlignCenter", resourceCulture);
            }
        }

        internal static string AlignLeft {
            get {
                return ResourceManager.GetString("AlignLeft", resourceCulture);
            }
        }

        internal static string AlignRight {
            get {
                return ResourceManager.GetString("AlignRight", resourceCulture);
            }
        }

        internal static string Bold {
            get {
                return ResourceManager.GetString("Bold", resourceCulture);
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

        internal static string Copy {
            get {
                return ResourceManager.GetString("Copy", resourceCulture);
            }
        }

        internal static string Cut {
            get {
                return ResourceManager.GetString("Cut", resourceCulture);
            }
        }

        internal static string France {
            get {
                return ResourceManager.GetString("France", resourceCulture);
            }
        }

        internal static string IGDocumentation_Page {
            get {
                return ResourceManager.GetString("IGDocumentation_Page", resourceCulture);
            }
        }

        internal static string IGHome_Page {
            get {
                return ResourceManager.GetString("IGHome_Page", resourceCulture);
            }
        }

        internal static string IGProducts_Page {
            get {
                return ResourceManager.GetString("IGProducts_Page", resourceCulture);
            }
        }

        internal static string IGSupport_Page {
            get {
                return ResourceManager.GetString("IGSupport_Page", resourceCulture);
            }
        }

        internal static string Italic {
            get {
                return ResourceManager.GetString("Italic", resourceCulture);
            }
        }

        internal static string Japan {
            get {
                return ResourceManager.GetString("Japan", resourceCulture);
            }
        }

        internal static string New {
            get {
                return ResourceManager.GetString("New", resourceCulture);
            }
        }

        internal static string Norway {
            get {
                return ResourceManager.GetString("Norway", resourceCulture);
            }
        }

        internal static string Open {
            get {
                return ResourceManager.GetString("Open", resourceCulture);
            }
        }

        internal static string Paste {
            get {
                return ResourceManager.GetString("Paste", resourceCulture);
            }
        }

        internal static string Redo {
            get {
                return ResourceManager.GetString("Redo", resourceCulture);
            }
        }

        internal static string SampleTitle {
            get {
                return ResourceManager.GetString("SampleTitle", resourceCulture);
            }
        }

        internal static string Save {
            get {
                return ResourceManager.GetString("Save", resourceCulture);
            }
        }

        internal static string TaskPane_Tool1 {
            get {
                return ResourceManager.GetString("TaskPane_Tool1", resourceCulture);
            }
        }

        internal static string TaskPane_Tool2 {
            get {
                return ResourceManager.GetString("TaskPane_Tool2", resourceCulture);
            }
        }

        internal static string UK {
            get {
                return ResourceManager.GetString("UK", resourceCulture);
            }
        }

        internal static string USA {
            get {
                return ResourceManager.GetString("USA", resourceCulture);
            }
        }

        internal static string Underline {
            get {
                return ResourceManager.GetString("Underline", resourceCulture);
            }
        }

        internal static string Undo {
            get {
                return ResourceManager.GetString("Undo", resourceCulture);
            }
        }

        internal static string VB_CodeViewerFilePath {
            get {
                return ResourceManager.GetString("VB_CodeViewerFilePath", resourceCulture);
            }
        }

        internal static string WorldFlags {
            get {
                return ResourceManager.GetString("WorldFlags", resourceCulture);
            }
        }

        internal static string Menu_Tool_Edit {
            get {
                return ResourceManager.GetString("Menu_Tool_Edit", resourceCulture);
            }
        }

        internal static string Menu_Tool_File {
            get {
                return ResourceManager.GetString("Menu_Tool_File", resourceCulture);
            }
        }

        internal static string Menu_Tool_Format {
            get {
                return ResourceManager.GetString("Menu_Tool_Format", resourceCulture);
            }
        }

        internal static string Menu_Tool_Library {
            get {
                return ResourceManager.GetString("Menu_Tool_Library", resourceCulture);
            }
        }
    }
}
