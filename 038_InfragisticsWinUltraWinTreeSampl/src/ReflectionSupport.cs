namespace Infragistics.Win.UltraWinTree.Samples
{
    using System;
    using System.Collections;
    using System.ComponentModel;
    using System.Reflection;

    /// <summary>
    /// Lists and reads an object's public instance properties by reflection, with the category and
    /// description their attributes give. A property whose designer serialization visibility is
    /// Hidden is not listed.
    /// </summary>
    public class ReflectionSupport
    {
        private object _selectedObject;
        private string[] _propertyNames;

        public ReflectionSupport(object selectedObject)
        {
            this._selectedObject = selectedObject;
        }

        public object SelectedObject
        {
            get { return this._selectedObject; }
        }

        public string[] PropertyNames
        {
            get
            {
                if (this._propertyNames == null)
                {
                    PropertyInfo[] props = this._selectedObject.GetType().GetProperties(BindingFlags.Public | BindingFlags.Instance);
                    ArrayList propList = new ArrayList(props.Length);

                    foreach (PropertyInfo prop in props)
                    {
                        DesignerSerializationVisibilityAttribute visibility = (DesignerSerializationVisibilityAttribute)Attribute.GetCustomAttribute(prop, typeof(DesignerSerializationVisibilityAttribute), false);
                        if (visibility == null || visibility.Visibility != DesignerSerializationVisibility.Hidden)
                            propList.Add(prop.Name);
                    }

                    this._propertyNames = (string[])propList.ToArray(typeof(string));
                }

                return this._propertyNames;
            }
        }

        /// <summary>The property's category, or an empty string when it has none.</summary>
        public string GetPropertyCategory(string propertyName)
        {
            CategoryAttribute category = this.GetAttribute<CategoryAttribute>(propertyName);
            return category == null ? string.Empty : category.Category;
        }

        /// <summary>The property's description, or an empty string when it has none.</summary>
        public string GetPropertyDescription(string propertyName)
        {
            DescriptionAttribute description = this.GetAttribute<DescriptionAttribute>(propertyName);
            return description == null ? string.Empty : description.Description;
        }

        /// <summary>The property's value; null for a missing or indexed property or a getter that fails.</summary>
        public object GetPropertyValue(string propertyName)
        {
            PropertyInfo p = this.GetProperty(propertyName);
            if (p == null)
                return null;

            try
            {
                return p.GetValue(this._selectedObject, null);
            }
            catch (Exception)
            {
                return null;
            }
        }

        private PropertyInfo GetProperty(string propertyName)
        {
            try
            {
                return this._selectedObject.GetType().GetProperty(propertyName);
            }
            catch (Exception)
            {
                return null;
            }
        }

        private T GetAttribute<T>(string propertyName) where T : Attribute
        {
            PropertyInfo p = this.GetProperty(propertyName);
            return p == null ? null : (T)Attribute.GetCustomAttribute(p, typeof(T), true);
        }
    }
}
