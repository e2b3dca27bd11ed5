namespace XamSyntaxEditorStudio_WinForms.Properties {
    /// <summary>The part's strings (Properties/Resources.resx).</summary>
    [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0")]
    internal class Resources {
        private static global::System.Resources.ResourceManager resourceMan;

        internal static global::System.Resources.ResourceManager ResourceManager {
            get {
                if (resourceMan == null)
                    resourceMan = new global::System.Resources.ResourceManager("XamSyntaxEditorStudio_WinForms.Properties.Resources", typeof(Resources).Assembly);
                return resourceMan;
            }
        }

        internal static global::System.Globalization.CultureInfo Culture { get; set; }

        internal static string C_Sharp_Language {
            get { return ResourceManager.GetString("C_Sharp_Language", Culture); }
        }

        internal static string Caret_Position_Format_String {
            get { return ResourceManager.GetString("Caret_Position_Format_String", Culture); }
        }

        internal static string DefaultExtension {
            get { return ResourceManager.GetString("DefaultExtension", Culture); }
        }

        internal static string Default_Language {
            get { return ResourceManager.GetString("Default_Language", Culture); }
        }

        internal static string Error_Loading_File {
            get { return ResourceManager.GetString("Error_Loading_File", Culture); }
        }

        internal static string Error_Loading_File_Formatted {
            get { return ResourceManager.GetString("Error_Loading_File_Formatted", Culture); }
        }

        internal static string Error_Saving_File {
            get { return ResourceManager.GetString("Error_Saving_File", Culture); }
        }

        internal static string FIND_RESULTS_LITERAL {
            get { return ResourceManager.GetString("FIND_RESULTS_LITERAL", Culture); }
        }

        internal static string File_Filter {
            get { return ResourceManager.GetString("File_Filter", Culture); }
        }

        internal static string NEW_DOCUMENT_LITERAL {
            get { return ResourceManager.GetString("NEW_DOCUMENT_LITERAL", Culture); }
        }

        internal static string Not_Implemented_Message {
            get { return ResourceManager.GetString("Not_Implemented_Message", Culture); }
        }

        internal static string Open_File {
            get { return ResourceManager.GetString("Open_File", Culture); }
        }

        internal static string Plain_Text {
            get { return ResourceManager.GetString("Plain_Text", Culture); }
        }

        internal static string SYNTAX_ERRORS_LITERAL {
            get { return ResourceManager.GetString("SYNTAX_ERRORS_LITERAL", Culture); }
        }

        internal static string SaveChangesPrompt {
            get { return ResourceManager.GetString("SaveChangesPrompt", Culture); }
        }

        internal static string VB_Language {
            get { return ResourceManager.GetString("VB_Language", Culture); }
        }

        internal static string WINDOW_TITLE {
            get { return ResourceManager.GetString("WINDOW_TITLE", Culture); }
        }

        internal static string vListGeneralText {
            get { return ResourceManager.GetString("vListGeneralText", Culture); }
        }
    }
}
