namespace TouchEnabledDockManager.Resources.SamplesBrowser
{
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0")]
    [System.Diagnostics.DebuggerNonUserCodeAttribute()]
    [System.Runtime.CompilerServices.CompilerGeneratedAttribute()]
    internal class SamplesBrowser
    {
        
        private static System.Resources.ResourceManager resourceMan;
        
        private static System.Globalization.CultureInfo resourceCulture;
        
        [System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")]
        internal SamplesBrowser()
        {
        }

        [global::System.ComponentModel.EditorBrowsableAttribute(global::System.ComponentModel.EditorBrowsableState.Advanced)]
        internal static System.Resources.ResourceManager ResourceManager
        {
            get
            {
                if ((resourceMan == null))
                {
                    System.Resources.ResourceManager temp = new System.Resources.ResourceManager("TouchEnabledDockManager.Resources.SamplesBrowser.SamplesBrowser", typeof(SamplesBrowser).Assembly);
                    resourceMan = temp;
                }
                return resourceMan;
            }
        }
        [global::System.ComponentModel.EditorBrowsableAttribute(global::System.ComponentModel.EditorBrowsableState.Advanced)]
        internal static System.Globalization.CultureInfo Culture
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
        internal static string Controls
        {
            get
            {
                return ResourceManager.GetString("Controls", resourceCulture);
            }
        }
        internal static string FeatureCategories
        {
            get
            {
                return ResourceManager.GetString("FeatureCategories", resourceCulture);
            }
        }
        internal static System.Drawing.Bitmap Large100
        {
            get
            {
                object obj = ResourceManager.GetObject("Large100", resourceCulture);
                return ((System.Drawing.Bitmap)(obj));
            }
        }
        internal static System.Drawing.Bitmap Large140
        {
            get
            {
                object obj = ResourceManager.GetObject("Large140", resourceCulture);
                return ((System.Drawing.Bitmap)(obj));
            }
        }
        internal static System.Drawing.Bitmap Large180
        {
            get
            {
                object obj = ResourceManager.GetObject("Large180", resourceCulture);
                return ((System.Drawing.Bitmap)(obj));
            }
        }
        internal static System.Drawing.Bitmap Large80
        {
            get
            {
                object obj = ResourceManager.GetObject("Large80", resourceCulture);
                return ((System.Drawing.Bitmap)(obj));
            }
        }
        internal static System.Drawing.Bitmap Medium100
        {
            get
            {
                object obj = ResourceManager.GetObject("Medium100", resourceCulture);
                return ((System.Drawing.Bitmap)(obj));
            }
        }
        internal static System.Drawing.Bitmap Medium140
        {
            get
            {
                object obj = ResourceManager.GetObject("Medium140", resourceCulture);
                return ((System.Drawing.Bitmap)(obj));
            }
        }
        internal static System.Drawing.Bitmap Medium180
        {
            get
            {
                object obj = ResourceManager.GetObject("Medium180", resourceCulture);
                return ((System.Drawing.Bitmap)(obj));
            }
        }
        internal static System.Drawing.Bitmap Medium80
        {
            get
            {
                object obj = ResourceManager.GetObject("Medium80", resourceCulture);
                return ((System.Drawing.Bitmap)(obj));
            }
        }
        internal static string SampleDescription
        {
            get
            {
                return ResourceManager.GetString("SampleDescription", resourceCulture);
            }
        }
        internal static string SampleName
        {
            get
            {
                return ResourceManager.GetString("SampleName", resourceCulture);
            }
        }
        internal static string VersionCreated
        {
            get
            {
                return ResourceManager.GetString("VersionCreated", resourceCulture);
            }
        }
        internal static string VersionUpdated
        {
            get
            {
                return ResourceManager.GetString("VersionUpdated", resourceCulture);
            }
        }
    }
}
