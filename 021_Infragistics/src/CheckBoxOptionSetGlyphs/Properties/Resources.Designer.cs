namespace CheckBoxOptionSetGlyphs.Properties {
    /// <summary>
    ///   A strongly-typed resource class, for looking up localized strings, etc.
    /// </summary>
    [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0")]
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
    [global::System.Runtime.CompilerServices.CompilerGeneratedAttribute()]
    internal class Resources {
        
        private static global::System.Resources.ResourceManager resourceMan;
        
        private static global::System.Globalization.CultureInfo resourceCulture;
        
        [global::System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")]
        internal Resources() {
        }
        
        /// <summary>
        ///   Returns the cached ResourceManager instance used by this class.
        /// </summary>
        [global::System.ComponentModel.EditorBrowsableAttribute(global::System.ComponentModel.EditorBrowsableState.Advanced)]
        internal static global::System.Resources.ResourceManager ResourceManager {
            get {
                if (object.ReferenceEquals(resourceMan, null)) {
                    global::System.Resources.ResourceManager temp = new global::System.Resources.ResourceManager("CheckBoxOptionSetGlyphs.Properties.Resources", typeof(Resources).Assembly);
                    resourceMan = temp;
                }
                return resourceMan;
            }
        }
        
        /// <summary>
        ///   Overrides the current thread's CurrentUICulture property for all
        ///   resource lookups using this strongly typed resource class.
        /// </summary>
        [global::System.ComponentModel.EditorBrowsableAttribute(global::System.ComponentModel.EditorBrowsableState.Advanced)]
        internal static global::System.Globalization.CultureInfo Culture {
            get {
                return resourceCulture;
            }
            set {
                resourceCulture = value;
            }
        }
        
        /// <summary>
        ///   Looks up a localized string similar to ..\021_Infragistics\src\CheckBoxOptionSetGlyphs\CheckBoxOptionSetGlyphs.Designer.cs.
        /// </summary>
        internal static string CS_CodeViewerFilePath {
            get {
                return ResourceManager.GetString("CS_CodeViewerFilePath", resourceCulture);
            }
        }
        
        /// <summary>
        ///   Looks up a localized string similar to Checked.
        /// </summary>
        internal static string Checked {
            get {
                return ResourceManager.GetString("Checked", resourceCulture);
            }
        }
        
        /// <summary>
        ///   Looks up a localized string similar to Code Viewer: Check Box and Option Set Glyphs.
        /// </summary>
        internal static string CodeViewerTitle {
            get {
                return ResourceManager.GetString("CodeViewerTitle", resourceCulture);
            }
        }
        
        /// <summary>
        ///   Looks up a localized string similar to Custom.
        /// </summary>
        internal static string GlyphStyleCustom {
            get {
                return ResourceManager.GetString("GlyphStyleCustom", resourceCulture);
            }
        }
        
        /// <summary>
        ///   Looks up a localized string similar to Office2007.
        /// </summary>
        internal static string GlyphStyleOffice2007 {
            get {
                return ResourceManager.GetString("GlyphStyleOffice2007", resourceCulture);
            }
        }
        
        /// <summary>
        ///   Looks up a localized string similar to Default.
        /// </summary>
        internal static string GlyphStyleStandardNoThemes {
            get {
                return ResourceManager.GetString("GlyphStyleStandardNoThemes", resourceCulture);
            }
        }
        
        /// <summary>
        ///   Looks up a localized string similar to UseThemes.
        /// </summary>
        internal static string GlyphStyleStandardUseThemes {
            get {
                return ResourceManager.GetString("GlyphStyleStandardUseThemes", resourceCulture);
            }
        }
        
        /// <summary>
        ///   Looks up a localized string similar to Gets displayed text which states that this is the "Glyph Settings" class..
        /// </summary>
        internal static string Glyph_About {
            get {
                return ResourceManager.GetString("Glyph_About", resourceCulture);
            }
        }
        
        /// <summary>
        ///   Looks up a localized string similar to The set of appearance-related settings for a glyph object. Create an individual Appearance for this purpose..
        /// </summary>
        internal static string Glyph_Appearance_Properties {
            get {
                return ResourceManager.GetString("Glyph_Appearance_Properties", resourceCulture);
            }
        }
        
        /// <summary>
        ///   Looks up a localized string similar to Gets and sets the fill color for the current glyph object. Only used when GlyphType = CustomImage..
        /// </summary>
        internal static string Glyph_BackColor {
            get {
                return ResourceManager.GetString("Glyph_BackColor", resourceCulture);
            }
        }
        
        /// <summary>
        ///   Looks up a localized string similar to Gets the base color for the check mark or diamond (for most states). Checked/unchecked states usually derived from another color..
        /// </summary>
        internal static string Glyph_BaseColor {
            get {
                return ResourceManager.GetString("Glyph_BaseColor", resourceCulture);
            }
        }
        
        /// <summary>
        ///   Looks up a localized string similar to Gets and sets the border color for the current glyph object. Only used when GlyphType = CustomImage..
        /// </summary>
        internal static string Glyph_BorderColor {
            get {
                return ResourceManager.GetString("Glyph_BorderColor", resourceCulture);
            }
        }
        
        /// <summary>
        ///   Looks up a localized string similar to Glyph settings for checkbox.
        /// </summary>
        internal static string Glyph_CheckBoxGlyphSettings {
            get {
                return ResourceManager.GetString("Glyph_CheckBoxGlyphSettings", resourceCulture);
            }
        }
        
        /// <summary>
        ///   Looks up a localized string similar to Gets the Appearance-related settings for the checked state..
        /// </summary>
        internal static string Glyph_CheckedAppearances {
            get {
                return ResourceManager.GetString("Glyph_CheckedAppearances", resourceCulture);
            }
        }
        
        /// <summary>
        ///   Looks up a localized string similar to The set of color-related settings for a glyph object..
        /// </summary>
        internal static string Glyph_Color_Properties {
            get {
                return ResourceManager.GetString("Glyph_Color_Properties", resourceCulture);
            }
        }
        
        /// <summary>
        ///   Looks up a localized string similar to Gets and sets the Appearance-related settings for the check box when Disabled..
        /// </summary>
        internal static string Glyph_DisabledAppearance {
            get {
                return ResourceManager.GetString("Glyph_DisabledAppearance", resourceCulture);
            }
        }
        
        /// <summary>
        ///   Looks up a localized string similar to Gets and sets the foreground color for the current glyph object. Check mark or diamond has this color (when GlyphType != CustomImage).
        /// </summary>
        internal static string Glyph_ForeColor {
            get {
                return ResourceManager.GetString("Glyph_ForeColor", resourceCulture);
            }
        }
        
        /// <summary>
        ///   Looks up a localized string similar to Gets the Appearance-related settings for the indeterminate state..
        /// </summary>
        internal static string Glyph_IndeterminateAppearances {
            get {
                return ResourceManager.GetString("Glyph_IndeterminateAppearances", resourceCulture);
            }
        }
        
        /// <summary>
        ///   Looks up a localized string similar to Gets and sets the Appearance-related settings for the check box when the mouse is over the button element..
        /// </summary>
        internal static string Glyph_MouseOverAppearance {
            get {
                return ResourceManager.GetString("Glyph_MouseOverAppearance", resourceCulture);
            }
        }
        
        /// <summary>
        ///   Looks up a localized string similar to Gets and sets the Appearance-related settings for the check box when not in any other special state..
        /// </summary>
        internal static string Glyph_NormalAppearance {
            get {
                return ResourceManager.GetString("Glyph_NormalAppearance", resourceCulture);
            }
        }
        
        /// <summary>
        ///   Looks up a localized string similar to Gets and sets the Appearance-related settings for the check box when it is pressed and the mouse is over the button element..
        /// </summary>
        internal static string Glyph_PressedAndOverAppearance {
            get {
                return ResourceManager.GetString("Glyph_PressedAndOverAppearance", resourceCulture);
            }
        }
        
        /// <summary>
        ///   Looks up a localized string similar to Gets and sets the Appearance-related settings for the check box when the button element is pressed..
        /// </summary>
        internal static string Glyph_PressedAppearance {
            get {
                return ResourceManager.GetString("Glyph_PressedAppearance", resourceCulture);
            }
        }
        
        /// <summary>
        ///   Looks up a localized string similar to Glyph settings for radio button.
        /// </summary>
        internal static string Glyph_RadioButtonGlyphSettings {
            get {
                return ResourceManager.GetString("Glyph_RadioButtonGlyphSettings", resourceCulture);
            }
        }
        
        /// <summary>
        ///   Looks up a localized string similar to The set of settings exposed by a glyph for an individual check state in itself..
        /// </summary>
        internal static string Glyph_Settings_Properties {
            get {
                return ResourceManager.GetString("Glyph_Settings_Properties", resourceCulture);
            }
        }
        
        /// <summary>
        ///   Looks up a localized string similar to Gets the width and height of the check mark or diamond. When set, the value is constrained to positive sizes.  Only applies to Check Mark and Diamond glyph shapes..
        /// </summary>
        internal static string Glyph_Size {
            get {
                return ResourceManager.GetString("Glyph_Size", resourceCulture);
            }
        }
        
        /// <summary>
        ///   Looks up a localized string similar to Gets the Appearance-related settings for the unchecked state..
        /// </summary>
        internal static string Glyph_UncheckedAppearances {
            get {
                return ResourceManager.GetString("Glyph_UncheckedAppearances", resourceCulture);
            }
        }
        
        /// <summary>
        ///   Looks up a localized string similar to Indeterminate.
        /// </summary>
        internal static string Indeterminate {
            get {
                return ResourceManager.GetString("Indeterminate", resourceCulture);
            }
        }
        
        /// <summary>
        ///   Looks up a localized string similar to Check Box and Option Set Glyphs.
        /// </summary>
        internal static string SampleTitle {
            get {
                return ResourceManager.GetString("SampleTitle", resourceCulture);
            }
        }
        
        /// <summary>
        ///   Looks up a localized string similar to Unchecked.
        /// </summary>
        internal static string Unchecked {
            get {
                return ResourceManager.GetString("Unchecked", resourceCulture);
            }
        }
        
        /// <summary>
        ///   Looks up a localized string similar to ..\021_Infragistics\src\Infragistics\Samples\CheckBoxOptionSetGlyphs.vb.
        /// </summary>
        internal static string VB_CodeViewerFilePath {
            get {
                return ResourceManager.GetString("VB_CodeViewerFilePath", resourceCulture);
            }
        }
    }
}
