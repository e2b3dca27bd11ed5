namespace Ribbon_At_Runtime.Properties {
    
    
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
                    resourceMan = new global::System.Resources.ResourceManager("Ribbon_At_Runtime.Properties.Resources", typeof(Resources).Assembly);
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

        internal static string AdditionalInfo {
            get {
                return ResourceManager.GetString("AdditionalInfo", resourceCulture);
            }
        }

        internal static string All {
            get {
                return ResourceManager.GetString("All", resourceCulture);
            }
        }

        internal static string Area {
            get {
                return ResourceManager.GetString("Area", resourceCulture);
            }
        }

        internal static string Bar {
            get {
                return ResourceManager.GetString("Bar", resourceCulture);
            }
        }

        internal static string Bold {
            get {
                return ResourceManager.GetString("Bold", resourceCulture);
            }
        }

        internal static string Bubble {
            get {
                return ResourceManager.GetString("Bubble", resourceCulture);
            }
        }

        internal static string Candle {
            get {
                return ResourceManager.GetString("Candle", resourceCulture);
            }
        }

        internal static string Center {
            get {
                return ResourceManager.GetString("Center", resourceCulture);
            }
        }

        internal static string CenterAlign {
            get {
                return ResourceManager.GetString("CenterAlign", resourceCulture);
            }
        }

        internal static string Chart {
            get {
                return ResourceManager.GetString("Chart", resourceCulture);
            }
        }

        internal static string ChartTypes {
            get {
                return ResourceManager.GetString("ChartTypes", resourceCulture);
            }
        }

        internal static string Clipboard {
            get {
                return ResourceManager.GetString("Clipboard", resourceCulture);
            }
        }

        internal static string Close {
            get {
                return ResourceManager.GetString("Close", resourceCulture);
            }
        }

        internal static string Column {
            get {
                return ResourceManager.GetString("Column", resourceCulture);
            }
        }

        internal static string Combo {
            get {
                return ResourceManager.GetString("Combo", resourceCulture);
            }
        }

        internal static string ContextualTab {
            get {
                return ResourceManager.GetString("ContextualTab", resourceCulture);
            }
        }

        internal static string ContextualTabs {
            get {
                return ResourceManager.GetString("ContextualTabs", resourceCulture);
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

        internal static string DialogLauncherTooltip {
            get {
                return ResourceManager.GetString("DialogLauncherTooltip", resourceCulture);
            }
        }

        internal static string Document {
            get {
                return ResourceManager.GetString("Document", resourceCulture);
            }
        }

        internal static string DoubleUnderline {
            get {
                return ResourceManager.GetString("DoubleUnderline", resourceCulture);
            }
        }

        internal static string Doughnut {
            get {
                return ResourceManager.GetString("Doughnut", resourceCulture);
            }
        }

        internal static string Exit {
            get {
                return ResourceManager.GetString("Exit", resourceCulture);
            }
        }

        internal static string Far {
            get {
                return ResourceManager.GetString("Far", resourceCulture);
            }
        }

        internal static string Filter {
            get {
                return ResourceManager.GetString("Filter", resourceCulture);
            }
        }

        internal static string Font {
            get {
                return ResourceManager.GetString("Font", resourceCulture);
            }
        }

        internal static string Gallery {
            get {
                return ResourceManager.GetString("Gallery", resourceCulture);
            }
        }

        internal static string Heat {
            get {
                return ResourceManager.GetString("Heat", resourceCulture);
            }
        }

        internal static string Home {
            get {
                return ResourceManager.GetString("Home", resourceCulture);
            }
        }

        internal static string Horizontal {
            get {
                return ResourceManager.GetString("Horizontal", resourceCulture);
            }
        }

        internal static string HorizontalGroups {
            get {
                return ResourceManager.GetString("HorizontalGroups", resourceCulture);
            }
        }

        internal static string Italic {
            get {
                return ResourceManager.GetString("Italic", resourceCulture);
            }
        }

        internal static string Item {
            get {
                return ResourceManager.GetString("Item", resourceCulture);
            }
        }

        internal static string Justify {
            get {
                return ResourceManager.GetString("Justify", resourceCulture);
            }
        }

        internal static string LargeTools {
            get {
                return ResourceManager.GetString("LargeTools", resourceCulture);
            }
        }

        internal static string LeftAlign {
            get {
                return ResourceManager.GetString("LeftAlign", resourceCulture);
            }
        }

        internal static string Line {
            get {
                return ResourceManager.GetString("Line", resourceCulture);
            }
        }

        internal static string Misc {
            get {
                return ResourceManager.GetString("Misc", resourceCulture);
            }
        }

        internal static string Near {
            get {
                return ResourceManager.GetString("Near", resourceCulture);
            }
        }

        internal static string New {
            get {
                return ResourceManager.GetString("New", resourceCulture);
            }
        }

        internal static string NormalTools {
            get {
                return ResourceManager.GetString("NormalTools", resourceCulture);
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

        internal static string Pie {
            get {
                return ResourceManager.GetString("Pie", resourceCulture);
            }
        }

        internal static string Pyramid {
            get {
                return ResourceManager.GetString("Pyramid", resourceCulture);
            }
        }

        internal static string Radar {
            get {
                return ResourceManager.GetString("Radar", resourceCulture);
            }
        }

        internal static string RecentlyUsed {
            get {
                return ResourceManager.GetString("RecentlyUsed", resourceCulture);
            }
        }

        internal static string Redo {
            get {
                return ResourceManager.GetString("Redo", resourceCulture);
            }
        }

        internal static string ResizingDemo {
            get {
                return ResourceManager.GetString("ResizingDemo", resourceCulture);
            }
        }

        internal static string RightAlign {
            get {
                return ResourceManager.GetString("RightAlign", resourceCulture);
            }
        }

        internal static string Save {
            get {
                return ResourceManager.GetString("Save", resourceCulture);
            }
        }

        internal static string SaveAs {
            get {
                return ResourceManager.GetString("SaveAs", resourceCulture);
            }
        }

        internal static string Strikethrough {
            get {
                return ResourceManager.GetString("Strikethrough", resourceCulture);
            }
        }

        internal static string Tool {
            get {
                return ResourceManager.GetString("Tool", resourceCulture);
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

        internal static string VerticalGroups {
            get {
                return ResourceManager.GetString("VerticalGroups", resourceCulture);
            }
        }
    }
}
