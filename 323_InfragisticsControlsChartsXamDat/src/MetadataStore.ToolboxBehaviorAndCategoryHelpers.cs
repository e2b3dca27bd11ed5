/*
 * Supplies design-time metadata support: byte codes for toolbox browsable behavior, a lookup of
 * the ToolboxBrowsableBehavior type by name, and category attributes. CategoryAttributeAnalytics
 * records each control string in a shared static dictionary the first time its category text is
 * localized.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using Microsoft.DesignTools.Adorners;
using Microsoft.DesignTools.Designers;
using Microsoft.DesignTools.PlacementGrid;
#pragma warning disable 1591
namespace Infragistics.Controls.Charts.XamDataChartDesign
{
    internal partial class MetadataStore : Microsoft.VisualStudio.DesignTools.Extensibility.Metadata.IProvideAttributeTable
    {
        public MetadataStore()
        {
            
        }

        private static byte _toolBoxBrowsableBehaviur_AddedByDefault = 0;
        private static byte _toolBoxBrowsableBehavior_CanBeAdded = 1;
        private static byte _toolBoxBrowsableBehaviur_Disabled = 2;

        /// <summary>
        /// Runs once, when the class is initialized; this is null if no exported type in the
        /// attribute's assembly has that name.
        /// </summary>
        internal static System.Type ToolboxBrowsableBehaviorType =
            (typeof(Microsoft.VisualStudio.DesignTools.Extensibility.ToolboxBrowsableAttribute).Assembly
                .GetExportedTypes().FirstOrDefault(type => type.Name == "ToolboxBrowsableBehavior"));
    }

    internal class CategoryAttributeAnalytics : System.ComponentModel.CategoryAttribute
    {
        private readonly System.Reflection.Assembly _assembly;
        private readonly string _control;

        public CategoryAttributeAnalytics(string description, System.Reflection.Assembly assembly, string control) : base(description)
        {
            _assembly = assembly;
            _control = control;
        }

        /// <summary>
        /// Static, so shared by every instance; values are always null, making it a set of control
        /// strings already seen.
        /// </summary>
        private static Dictionary<string, object> sentItems = new Dictionary<string, object>();

        protected override string GetLocalizedString(string value)
        {
            var baseValue = base.GetLocalizedString(value);
            // Checking first keeps Add from throwing on a repeated control; a null control makes
            // ContainsKey throw.
            if (!sentItems.ContainsKey(_control))
                sentItems.Add(_control, null);

            // The localized text is returned unchanged.
            return baseValue;
        }
    }
    internal static class DesignMetadataHelper
    {
        internal static System.ComponentModel.CategoryAttribute CreateCategory(string res, string controlType)
        {
            // Returns a plain CategoryAttribute, so nothing is recorded in sentItems.
            return new System.ComponentModel.CategoryAttribute(res);
        }
    }
}
#pragma warning restore 1591
