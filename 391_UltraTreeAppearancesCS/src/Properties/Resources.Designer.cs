namespace UltraTree_Appearances_CS.Properties {
    
    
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
                    resourceMan = new global::System.Resources.ResourceManager("UltraTree_Appearances_CS.Properties.Resources", typeof(Resources).Assembly);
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

        internal static string Appearances {
            get {
                return ResourceManager.GetString("Appearances", resourceCulture);
            }
        }

        internal static string ChildNode {
            get {
                return ResourceManager.GetString("ChildNode", resourceCulture);
            }
        }

        internal static string Control {
            get {
                return ResourceManager.GetString("Control", resourceCulture);
            }
        }

        internal static string GrandchildNode {
            get {
                return ResourceManager.GetString("GrandchildNode", resourceCulture);
            }
        }

        internal static string HotTracking {
            get {
                return ResourceManager.GetString("HotTracking", resourceCulture);
            }
        }

        internal static string NodesCollection {
            get {
                return ResourceManager.GetString("NodesCollection", resourceCulture);
            }
        }

        internal static string Overrides {
            get {
                return ResourceManager.GetString("Overrides", resourceCulture);
            }
        }

        internal static string RootNode {
            get {
                return ResourceManager.GetString("RootNode", resourceCulture);
            }
        }

        internal static string SingleNode {
            get {
                return ResourceManager.GetString("SingleNode", resourceCulture);
            }
        }
    }
}
