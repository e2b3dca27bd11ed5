namespace faceOut.Properties {
    using System;

    /// <summary>The part's strings and images (Properties/Resources.resx); the form reads a customer's picture by its name.</summary>
    internal class Resources {

        private static global::System.Resources.ResourceManager resourceMan;

        private static global::System.Globalization.CultureInfo resourceCulture;

        internal Resources() {
        }

        internal static global::System.Resources.ResourceManager ResourceManager {
            get {
                if (object.ReferenceEquals(resourceMan, null)) {
                    resourceMan = new global::System.Resources.ResourceManager("faceOut.Properties.Resources", typeof(Resources).Assembly);
                }
                return resourceMan;
            }
        }

        internal static global::System.Globalization.CultureInfo Culture {
            get { return resourceCulture; }
            set { resourceCulture = value; }
        }

        internal static string NoStyleLoadedMsg {
            get { return ResourceManager.GetString("NoStyleLoadedMsg", resourceCulture); }
        }

        internal static string ChartTitle {
            get { return ResourceManager.GetString("ChartTitle", resourceCulture); }
        }

        internal static string phoneLabel {
            get { return ResourceManager.GetString("phoneLabel", resourceCulture); }
        }

        internal static string faxLabel {
            get { return ResourceManager.GetString("faxLabel", resourceCulture); }
        }

        internal static string customer_not_found_msg {
            get { return ResourceManager.GetString("customer_not_found_msg", resourceCulture); }
        }

        internal static string remStyleMenuItem {
            get { return ResourceManager.GetString("remStyleMenuItem", resourceCulture); }
        }

        internal static string StyleSelectorTitle {
            get { return ResourceManager.GetString("StyleSelectorTitle", resourceCulture); }
        }

        internal static System.Drawing.Bitmap StyleIcon {
            get { return ((System.Drawing.Bitmap)(ResourceManager.GetObject("StyleIcon", resourceCulture))); }
        }

        internal static System.Drawing.Bitmap EmptyStyleList {
            get { return ((System.Drawing.Bitmap)(ResourceManager.GetObject("EmptyStyleList", resourceCulture))); }
        }

        internal static System.Drawing.Bitmap Customer1 {
            get { return ((System.Drawing.Bitmap)(ResourceManager.GetObject("Customer1", resourceCulture))); }
        }

        internal static System.Drawing.Bitmap Customer2 {
            get { return ((System.Drawing.Bitmap)(ResourceManager.GetObject("Customer2", resourceCulture))); }
        }

        internal static System.Drawing.Bitmap Customer3 {
            get { return ((System.Drawing.Bitmap)(ResourceManager.GetObject("Customer3", resourceCulture))); }
        }

        internal static System.Drawing.Bitmap Customer4 {
            get { return ((System.Drawing.Bitmap)(ResourceManager.GetObject("Customer4", resourceCulture))); }
        }
    }
}
