namespace TouchEnabledDockManager.Properties
{
    [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0")]
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
    [global::System.Runtime.CompilerServices.CompilerGeneratedAttribute()]
    internal class Resources
    {
        
        private static global::System.Resources.ResourceManager resourceMan;
        
        private static global::System.Globalization.CultureInfo resourceCulture;
        
        [global::System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")]
        internal Resources()
        {
        }

        [global::System.ComponentModel.EditorBrowsableAttribute(global::System.ComponentModel.EditorBrowsableState.Advanced)]
        internal static global::System.Resources.ResourceManager ResourceManager
        {
            get
            {
                if ((resourceMan == null))
                {
                    global::System.Resources.ResourceManager temp = new global::System.Resources.ResourceManager("TouchEnabledDockManager.Properties.Resources", typeof(Resources).Assembly);
                    resourceMan = temp;
                }
                return resourceMan;
            }
        }

        [global::System.ComponentModel.EditorBrowsableAttribute(global::System.ComponentModel.EditorBrowsableState.Advanced)]
        internal static global::System.Globalization.CultureInfo Culture
        {
            get
            {
                return resourceCulture;
            }
            set
            {
                resourceCulture = value;
            }
        }
        internal static string Button_Disable_Touch
        {
            get
            {
                return ResourceManager.GetString("Button_Disable_Touch", resourceCulture);
            }
        }
        internal static string Button_Enable_Touch
        {
            get
            {
                return ResourceManager.GetString("Button_Enable_Touch", resourceCulture);
            }
        }
        internal static string CodeViewer
        {
            get
            {
                return ResourceManager.GetString("CodeViewer", resourceCulture);
            }
        }
        internal static string CodeViewerTitle
        {
            get
            {
                return ResourceManager.GetString("CodeViewerTitle", resourceCulture);
            }
        }
        internal static string CS_CodeViewerFilePath
        {
            get
            {
                return ResourceManager.GetString("CS_CodeViewerFilePath", resourceCulture);
            }
        }
        internal static string DockPane_Button
        {
            get
            {
                return ResourceManager.GetString("DockPane_Button", resourceCulture);
            }
        }
        internal static string DockPaneListView
        {
            get
            {
                return ResourceManager.GetString("DockPaneListView", resourceCulture);
            }
        }
        internal static string DockPaneTree
        {
            get
            {
                return ResourceManager.GetString("DockPaneTree", resourceCulture);
            }
        }
        internal static string Mdi_Form_1
        {
            get
            {
                return ResourceManager.GetString("Mdi_Form_1", resourceCulture);
            }
        }
        internal static string Mdi_Form_2
        {
            get
            {
                return ResourceManager.GetString("Mdi_Form_2", resourceCulture);
            }
        }
        internal static string Mdi_Form_3
        {
            get
            {
                return ResourceManager.GetString("Mdi_Form_3", resourceCulture);
            }
        }
        internal static string Mdi_Form_Line_2
        {
            get
            {
                return ResourceManager.GetString("Mdi_Form_Line_2", resourceCulture);
            }
        }
        internal static string SampleTitle
        {
            get
            {
                return ResourceManager.GetString("SampleTitle", resourceCulture);
            }
        }
        internal static string UltraListView_DateModified
        {
            get
            {
                return ResourceManager.GetString("UltraListView_DateModified", resourceCulture);
            }
        }
        internal static string UltraListView_File
        {
            get
            {
                return ResourceManager.GetString("UltraListView_File", resourceCulture);
            }
        }
        internal static string UltraListView_File_Folder
        {
            get
            {
                return ResourceManager.GetString("UltraListView_File_Folder", resourceCulture);
            }
        }
        internal static string UltraListView_FileType
        {
            get
            {
                return ResourceManager.GetString("UltraListView_FileType", resourceCulture);
            }
        }
        internal static string UltraListView_Folder
        {
            get
            {
                return ResourceManager.GetString("UltraListView_Folder", resourceCulture);
            }
        }
        internal static string UltraListView_Name
        {
            get
            {
                return ResourceManager.GetString("UltraListView_Name", resourceCulture);
            }
        }
        internal static string UltraListView_Type
        {
            get
            {
                return ResourceManager.GetString("UltraListView_Type", resourceCulture);
            }
        }
        internal static string VB_CodeViewerFilePath
        {
            get
            {
                return ResourceManager.GetString("VB_CodeViewerFilePath", resourceCulture);
            }
        }
    }
}
