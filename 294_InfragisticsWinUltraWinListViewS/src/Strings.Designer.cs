namespace Infragistics.Win.UltraWinListView.Samples {
    
    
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
                    resourceMan = new global::System.Resources.ResourceManager("Infragistics.Win.UltraWinListView.Samples.Strings", typeof(Strings).Assembly);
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

        internal static string ArrangeIconsBy {
            get {
                return ResourceManager.GetString("ArrangeIconsBy", resourceCulture);
            }
        }

        internal static string Attributes {
            get {
                return ResourceManager.GetString("Attributes", resourceCulture);
            }
        }

        internal static string AutoFitColumns {
            get {
                return ResourceManager.GetString("AutoFitColumns", resourceCulture);
            }
        }

        internal static string CannotRenameMessage {
            get {
                return ResourceManager.GetString("CannotRenameMessage", resourceCulture);
            }
        }

        internal static string CannotRenameTitle {
            get {
                return ResourceManager.GetString("CannotRenameTitle", resourceCulture);
            }
        }

        internal static string CompactDisc {
            get {
                return ResourceManager.GetString("CompactDisc", resourceCulture);
            }
        }

        internal static string DateCreated {
            get {
                return ResourceManager.GetString("DateCreated", resourceCulture);
            }
        }

        internal static string DateModified {
            get {
                return ResourceManager.GetString("DateModified", resourceCulture);
            }
        }

        internal static string Delete {
            get {
                return ResourceManager.GetString("Delete", resourceCulture);
            }
        }

        internal static string DeleteMessage {
            get {
                return ResourceManager.GetString("DeleteMessage", resourceCulture);
            }
        }

        internal static string Desktop {
            get {
                return ResourceManager.GetString("Desktop", resourceCulture);
            }
        }

        internal static string FileFolder {
            get {
                return ResourceManager.GetString("FileFolder", resourceCulture);
            }
        }

        internal static string Files {
            get {
                return ResourceManager.GetString("Files", resourceCulture);
            }
        }

        internal static string FolderIsEmpty {
            get {
                return ResourceManager.GetString("FolderIsEmpty", resourceCulture);
            }
        }

        internal static string Folders {
            get {
                return ResourceManager.GetString("Folders", resourceCulture);
            }
        }

        internal static string LocalDisc {
            get {
                return ResourceManager.GetString("LocalDisc", resourceCulture);
            }
        }

        internal static string MyComputer {
            get {
                return ResourceManager.GetString("MyComputer", resourceCulture);
            }
        }

        internal static string Name {
            get {
                return ResourceManager.GetString("Name", resourceCulture);
            }
        }

        internal static string NetworkDrive {
            get {
                return ResourceManager.GetString("NetworkDrive", resourceCulture);
            }
        }

        internal static string RemovableDrive {
            get {
                return ResourceManager.GetString("RemovableDrive", resourceCulture);
            }
        }

        internal static string Rename {
            get {
                return ResourceManager.GetString("Rename", resourceCulture);
            }
        }

        internal static string ShowGroups {
            get {
                return ResourceManager.GetString("ShowGroups", resourceCulture);
            }
        }

        internal static string Size {
            get {
                return ResourceManager.GetString("Size", resourceCulture);
            }
        }

        internal static string Type {
            get {
                return ResourceManager.GetString("Type", resourceCulture);
            }
        }

        internal static string Unknown {
            get {
                return ResourceManager.GetString("Unknown", resourceCulture);
            }
        }

        internal static string WarningLine1 {
            get {
                return ResourceManager.GetString("WarningLine1", resourceCulture);
            }
        }

        internal static string WarningLine2 {
            get {
                return ResourceManager.GetString("WarningLine2", resourceCulture);
            }
        }

        internal static string WarningLine3 {
            get {
                return ResourceManager.GetString("WarningLine3", resourceCulture);
            }
        }

        internal static string WarningTitle {
            get {
                return ResourceManager.GetString("WarningTitle", resourceCulture);
            }
        }
    }
}
