using System.Collections.Generic;
using System.Linq;
using System.Collections.Concurrent;
using System.ComponentModel;
using System.Windows;
using DesignTools = Microsoft.Windows.Design.Metadata;
using Infragistics.Controls.Interactions.XamFormulaEditorDesign;
using Microsoft.Windows.Design.PropertyEditing;
using System.Reflection;
using System.Xml.XPath;
using System.ComponentModel.Design;
using Microsoft.Windows.Design.Model;


namespace Infragistics.Controls.Interactions.XamFormulaEditorDesign
{
    /// <summary>
    /// Derived from CategoryAttribute to track category access for the design tools
    /// </summary>
    internal class CategoryAttributeAnalytics : CategoryAttribute
    {
        #region Private Members
        private readonly Assembly _assembly;
        private readonly string _control;
        #endregion

        #region Constructor

        /// <summary>
        /// Creates a new instance of the CategoryAttributeAnalytics class
        /// </summary>
        public CategoryAttributeAnalytics(string description, Assembly assembly,string control)
            : base(description)
        {
            this._assembly = assembly;
            this._control = control;
        }

        #endregion

        #region Private Static Members

        /// <summary>
        /// Keyed by control name, so each control type is recorded once per process regardless of
        /// how many attributes share it. The dictionary is static and unsynchronized, so calls are
        /// assumed to arrive on the designer's thread.
        /// </summary>
        private static Dictionary<string, object> sentItems = new Dictionary<string, object>();

        #endregion

        #region Overridden Methods

        /// <summary>
        /// Overridden. Returns the localized value of the category attribute
        /// </summary>
        protected override string GetLocalizedString(string value)
        {
            // The localized text is fetched first, so recording never alters the returned label.
            string returnValue = base.GetLocalizedString(value);
            // Checking before adding prevents Add from throwing on a control already recorded;
            // later lookups for the same control leave the dictionary unchanged.
            if(!sentItems.ContainsKey(_control))
            {
                sentItems.Add(_control, null);
            }
            return returnValue;
        }

        #endregion


    }
}
