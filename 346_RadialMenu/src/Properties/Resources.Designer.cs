namespace RadialMenu.Properties {
    [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0")]
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
    [global::System.Runtime.CompilerServices.CompilerGeneratedAttribute()]
    internal class Resources {
        private static global::System.Resources.ResourceManager resourceMan;
        private static global::System.Globalization.CultureInfo resourceCulture;
        [global::System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")]
        internal Resources() {
        }
        [global::System.ComponentModel.EditorBrowsableAttribute(global::System.ComponentModel.EditorBrowsableState.Advanced)]
        internal static global::System.Resources.ResourceManager ResourceManager {
            get {
                if (object.ReferenceEquals(resourceMan, null)) {
                    global::System.Resources.ResourceManager temp = new global::System.Resources.ResourceManager("RadialMenu.Properties.Resources", typeof(Resources).Assembly);
                    resourceMan = temp;
                }
                return resourceMan;
            }
        }
        [global::System.ComponentModel.EditorBrowsableAttribute(global::System.ComponentModel.EditorBrowsableState.Advanced)]
        internal static global::System.Globalization.CultureInfo Culture {
            get {
                return resourceCulture;
            }
            set {
                resourceCulture = value;
            }
        }
        internal static string Button_Add_Page {
            get {
                return ResourceManager.GetString("Button_Add_Page", resourceCulture);
            }
        }
        internal static string Button_Reset {
            get {
                return ResourceManager.GetString("Button_Reset", resourceCulture);
            }
        }
        internal static string Initial_Text {
            get {
                return ResourceManager.GetString("Initial_Text", resourceCulture);
            }
        }
        internal static string Label_Sample_Description {
            get {
                return ResourceManager.GetString("Label_Sample_Description", resourceCulture);
            }
        }
        internal static string Tab_New_Page {
            get {
                return ResourceManager.GetString("Tab_New_Page", resourceCulture);
            }
        }
        internal static string Tab_Page_1 {
            get {
                return ResourceManager.GetString("Tab_Page_1", resourceCulture);
            }
        }
        internal static string Tool_Caption_Align_Left {
            get {
                return ResourceManager.GetString("Tool_Caption_Align_Left", resourceCulture);
            }
        }
        internal static string Tool_Caption_Align_Right {
            get {
                return ResourceManager.GetString("Tool_Caption_Align_Right", resourceCulture);
            }
        }
        internal static string Tool_Caption_Bold {
            get {
                return ResourceManager.GetString("Tool_Caption_Bold", resourceCulture);
            }
        }
        internal static string Tool_Caption_Bullet {
            get {
                return ResourceManager.GetString("Tool_Caption_Bullet", resourceCulture);
            }
        }
        internal static string Tool_Caption_Center {
            get {
                return ResourceManager.GetString("Tool_Caption_Center", resourceCulture);
            }
        }
        internal static string Tool_Caption_Color {
            get {
                return ResourceManager.GetString("Tool_Caption_Color", resourceCulture);
            }
        }
        internal static string Tool_Caption_Copy {
            get {
                return ResourceManager.GetString("Tool_Caption_Copy", resourceCulture);
            }
        }
        internal static string Tool_Caption_Cut {
            get {
                return ResourceManager.GetString("Tool_Caption_Cut", resourceCulture);
            }
        }
        internal static string Tool_Caption_Fill {
            get {
                return ResourceManager.GetString("Tool_Caption_Fill", resourceCulture);
            }
        }
        internal static string Tool_Caption_Font {
            get {
                return ResourceManager.GetString("Tool_Caption_Font", resourceCulture);
            }
        }
        internal static string Tool_Caption_Font_Size {
            get {
                return ResourceManager.GetString("Tool_Caption_Font_Size", resourceCulture);
            }
        }
        internal static string Tool_Caption_Font_Type {
            get {
                return ResourceManager.GetString("Tool_Caption_Font_Type", resourceCulture);
            }
        }
        internal static string Tool_Caption_Highlight {
            get {
                return ResourceManager.GetString("Tool_Caption_Highlight", resourceCulture);
            }
        }
        internal static string Tool_Caption_Indent {
            get {
                return ResourceManager.GetString("Tool_Caption_Indent", resourceCulture);
            }
        }
        internal static string Tool_Caption_Indent_Less {
            get {
                return ResourceManager.GetString("Tool_Caption_Indent_Less", resourceCulture);
            }
        }
        internal static string Tool_Caption_Indent_More {
            get {
                return ResourceManager.GetString("Tool_Caption_Indent_More", resourceCulture);
            }
        }
        internal static string Tool_Caption_Italic {
            get {
                return ResourceManager.GetString("Tool_Caption_Italic", resourceCulture);
            }
        }
        internal static string Tool_Caption_Paste {
            get {
                return ResourceManager.GetString("Tool_Caption_Paste", resourceCulture);
            }
        }
        internal static string Tool_Caption_Redo {
            get {
                return ResourceManager.GetString("Tool_Caption_Redo", resourceCulture);
            }
        }
        internal static string Tool_Caption_Underline {
            get {
                return ResourceManager.GetString("Tool_Caption_Underline", resourceCulture);
            }
        }
        internal static string Tool_Caption_Undo {
            get {
                return ResourceManager.GetString("Tool_Caption_Undo", resourceCulture);
            }
        }
    }
}
