namespace LiveTileViewCS.Properties {
    
    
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
                    resourceMan = new global::System.Resources.ResourceManager("LiveTileViewCS.Properties.Resources", typeof(Resources).Assembly);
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

        internal static string Bulgaria {
            get {
                return ResourceManager.GetString("Bulgaria", resourceCulture);
            }
        }

        internal static string Bulgaria_GDP {
            get {
                return ResourceManager.GetString("Bulgaria_GDP", resourceCulture);
            }
        }

        internal static string Bulgaria_Population {
            get {
                return ResourceManager.GetString("Bulgaria_Population", resourceCulture);
            }
        }

        internal static string France {
            get {
                return ResourceManager.GetString("France", resourceCulture);
            }
        }

        internal static string France_GDP {
            get {
                return ResourceManager.GetString("France_GDP", resourceCulture);
            }
        }

        internal static string France_Population {
            get {
                return ResourceManager.GetString("France_Population", resourceCulture);
            }
        }

        internal static string Germany {
            get {
                return ResourceManager.GetString("Germany", resourceCulture);
            }
        }

        internal static string Germany_GDP {
            get {
                return ResourceManager.GetString("Germany_GDP", resourceCulture);
            }
        }

        internal static string Germany_Population {
            get {
                return ResourceManager.GetString("Germany_Population", resourceCulture);
            }
        }

        internal static string Japan {
            get {
                return ResourceManager.GetString("Japan", resourceCulture);
            }
        }

        internal static string Japan_GDP {
            get {
                return ResourceManager.GetString("Japan_GDP", resourceCulture);
            }
        }

        internal static string Japan_Population {
            get {
                return ResourceManager.GetString("Japan_Population", resourceCulture);
            }
        }

        internal static string Temp_Celsius {
            get {
                return ResourceManager.GetString("Temp_Celsius", resourceCulture);
            }
        }

        internal static string Temp_Fahrenheit {
            get {
                return ResourceManager.GetString("Temp_Fahrenheit", resourceCulture);
            }
        }

        internal static string TileGroup_Text {
            get {
                return ResourceManager.GetString("TileGroup_Text", resourceCulture);
            }
        }

        internal static string Tile_Large {
            get {
                return ResourceManager.GetString("Tile_Large", resourceCulture);
            }
        }

        internal static string Tile_Medium {
            get {
                return ResourceManager.GetString("Tile_Medium", resourceCulture);
            }
        }

        internal static string Tile_Static {
            get {
                return ResourceManager.GetString("Tile_Static", resourceCulture);
            }
        }

        internal static string Tile_Static_Text {
            get {
                return ResourceManager.GetString("Tile_Static_Text", resourceCulture);
            }
        }

        internal static string Tile_Wide {
            get {
                return ResourceManager.GetString("Tile_Wide", resourceCulture);
            }
        }

        internal static string USA {
            get {
                return ResourceManager.GetString("USA", resourceCulture);
            }
        }

        internal static string USA_GDP {
            get {
                return ResourceManager.GetString("USA_GDP", resourceCulture);
            }
        }

        internal static string USA_Population {
            get {
                return ResourceManager.GetString("USA_Population", resourceCulture);
            }
        }

        internal static string United_Kingdom {
            get {
                return ResourceManager.GetString("United_Kingdom", resourceCulture);
            }
        }

        internal static string United_Kingdom_GDP {
            get {
                return ResourceManager.GetString("United_Kingdom_GDP", resourceCulture);
            }
        }

        internal static string United_Kingdom_Population {
            get {
                return ResourceManager.GetString("United_Kingdom_Population", resourceCulture);
            }
        }

        internal static string Uruguay {
            get {
                return ResourceManager.GetString("Uruguay", resourceCulture);
            }
        }

        internal static string Uruguay_GDP {
            get {
                return ResourceManager.GetString("Uruguay_GDP", resourceCulture);
            }
        }

        internal static string Uruguay_Population {
            get {
                return ResourceManager.GetString("Uruguay_Population", resourceCulture);
            }
        }
    }
}
