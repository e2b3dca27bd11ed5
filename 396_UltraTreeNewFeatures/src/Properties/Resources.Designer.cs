namespace UltraTree_MiscFeatures.Properties {
    
    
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
                    resourceMan = new global::System.Resources.ResourceManager("UltraTree_MiscFeatures.Properties.Resources", typeof(Resources).Assembly);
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

        internal static string CutCopyPasteDescription {
            get {
                return ResourceManager.GetString("CutCopyPasteDescription", resourceCulture);
            }
        }

        internal static string EmbeddableEditorsDescription {
            get {
                return ResourceManager.GetString("EmbeddableEditorsDescription", resourceCulture);
            }
        }

        internal static string InternodeSpacingDescription {
            get {
                return ResourceManager.GetString("InternodeSpacingDescription", resourceCulture);
            }
        }

        internal static string MaxLabelSizingDescription {
            get {
                return ResourceManager.GetString("MaxLabelSizingDescription", resourceCulture);
            }
        }

        internal static string MultilineNodesDescription {
            get {
                return ResourceManager.GetString("MultilineNodesDescription", resourceCulture);
            }
        }

        internal static string NoFeatureDescription {
            get {
                return ResourceManager.GetString("NoFeatureDescription", resourceCulture);
            }
        }

        internal static string SavingLoadingLayoutsDescription {
            get {
                return ResourceManager.GetString("SavingLoadingLayoutsDescription", resourceCulture);
            }
        }

        internal static string ControlLevel {
            get {
                return ResourceManager.GetString("ControlLevel", resourceCulture);
            }
        }

        internal static string LevelX {
            get {
                return ResourceManager.GetString("LevelX", resourceCulture);
            }
        }

        internal static string NodesCollection {
            get {
                return ResourceManager.GetString("NodesCollection", resourceCulture);
            }
        }

        internal static string None {
            get {
                return ResourceManager.GetString("None", resourceCulture);
            }
        }

        internal static string NoNodesToCopy {
            get {
                return ResourceManager.GetString("NoNodesToCopy", resourceCulture);
            }
        }

        internal static string CannotCopyNodes {
            get {
                return ResourceManager.GetString("CannotCopyNodes", resourceCulture);
            }
        }

        internal static string CannotPaste {
            get {
                return ResourceManager.GetString("CannotPaste", resourceCulture);
            }
        }

        internal static string LoadErrorMessage {
            get {
                return ResourceManager.GetString("LoadErrorMessage", resourceCulture);
            }
        }

        internal static string LoadErrorTitle {
            get {
                return ResourceManager.GetString("LoadErrorTitle", resourceCulture);
            }
        }

        internal static string SaveLayout {
            get {
                return ResourceManager.GetString("SaveLayout", resourceCulture);
            }
        }

        internal static string LoadLayout {
            get {
                return ResourceManager.GetString("LoadLayout", resourceCulture);
            }
        }

        internal static string RootNode {
            get {
                return ResourceManager.GetString("RootNode", resourceCulture);
            }
        }

        internal static string Child {
            get {
                return ResourceManager.GetString("Child", resourceCulture);
            }
        }

        internal static string Grandchild {
            get {
                return ResourceManager.GetString("Grandchild", resourceCulture);
            }
        }

        internal static string Line {
            get {
                return ResourceManager.GetString("Line", resourceCulture);
            }
        }

        internal static string CutCopyPaste1 {
            get {
                return ResourceManager.GetString("CutCopyPaste1", resourceCulture);
            }
        }

        internal static string CutCopyPaste2 {
            get {
                return ResourceManager.GetString("CutCopyPaste2", resourceCulture);
            }
        }

        internal static string OverrideLevelDescription {
            get {
                return ResourceManager.GetString("OverrideLevelDescription", resourceCulture);
            }
        }

        internal static string CutCopyPaste3 {
            get {
                return ResourceManager.GetString("CutCopyPaste3", resourceCulture);
            }
        }

        internal static string CutCopyPaste4 {
            get {
                return ResourceManager.GetString("CutCopyPaste4", resourceCulture);
            }
        }

        internal static string EmbeddableEditors1 {
            get {
                return ResourceManager.GetString("EmbeddableEditors1", resourceCulture);
            }
        }

        internal static string EmbeddableEditors2 {
            get {
                return ResourceManager.GetString("EmbeddableEditors2", resourceCulture);
            }
        }

        internal static string EmbeddableEditors3 {
            get {
                return ResourceManager.GetString("EmbeddableEditors3", resourceCulture);
            }
        }

        internal static string EmbeddableEditors4 {
            get {
                return ResourceManager.GetString("EmbeddableEditors4", resourceCulture);
            }
        }

        internal static string InternodeSpacing1 {
            get {
                return ResourceManager.GetString("InternodeSpacing1", resourceCulture);
            }
        }

        internal static string InternodeSpacing2 {
            get {
                return ResourceManager.GetString("InternodeSpacing2", resourceCulture);
            }
        }

        internal static string MultiLineNodes1 {
            get {
                return ResourceManager.GetString("MultiLineNodes1", resourceCulture);
            }
        }

        internal static string MultiLineNodes2 {
            get {
                return ResourceManager.GetString("MultiLineNodes2", resourceCulture);
            }
        }

        internal static string MultiLineNodes3 {
            get {
                return ResourceManager.GetString("MultiLineNodes3", resourceCulture);
            }
        }

        internal static string MultiLineNodes4 {
            get {
                return ResourceManager.GetString("MultiLineNodes4", resourceCulture);
            }
        }

        internal static string MultiLineNodes5 {
            get {
                return ResourceManager.GetString("MultiLineNodes5", resourceCulture);
            }
        }

        internal static string MaxLabelSizing1 {
            get {
                return ResourceManager.GetString("MaxLabelSizing1", resourceCulture);
            }
        }

        internal static string MaxLabelSizing2 {
            get {
                return ResourceManager.GetString("MaxLabelSizing2", resourceCulture);
            }
        }

        internal static string MaxLabelSizing3 {
            get {
                return ResourceManager.GetString("MaxLabelSizing3", resourceCulture);
            }
        }

        internal static string SavingLoadingLayouts1 {
            get {
                return ResourceManager.GetString("SavingLoadingLayouts1", resourceCulture);
            }
        }

        internal static string SavingLoadingLayouts2 {
            get {
                return ResourceManager.GetString("SavingLoadingLayouts2", resourceCulture);
            }
        }
    }
}
