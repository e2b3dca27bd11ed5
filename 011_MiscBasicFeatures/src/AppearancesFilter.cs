/*
 * Presents any object to property-browsing code as an ICustomTypeDescriptor whose property lists
 * contain only properties typed as AppearanceBase or a class derived from it. Every other
 * descriptor query is forwarded unchanged to TypeDescriptor for the wrapped object. The two
 * GetProperties overloads share one private filter. GetPropertyOwner hands back the wrapped
 * object, so the filtered descriptors read and write values on it rather than on this wrapper.
 */
namespace MiscBasicFeatures
{
   using System;
   using System.Collections;
   using System.ComponentModel;

    /// <summary>
    /// Filters out non-Appearance properties so that they can be sorted in alpha order by themselves. 
    /// </summary>
    public class AppearancesFilter : ICustomTypeDescriptor
    {
        #region AppearancesFilter

        /// <summary>
        /// The wrapped object that every query is forwarded to; the constructor stores it without a
        /// null check.
        /// </summary>
        private object actualObject;

        /// <summary>
        /// Initializes a new AppearancesFilter instance.
        /// </summary>
        /// <param name="actualObject">The object whose properties are filtered.</param>
        public AppearancesFilter(object actualObject)
        {
            this.actualObject = actualObject;
        }

        public TypeConverter GetConverter()
        {
            // Passing true tells TypeDescriptor not to consult any ICustomTypeDescriptor the
            // wrapped object implements itself, which also keeps these calls from looping back
            // into a descriptor.
            return TypeDescriptor.GetConverter(this.actualObject, true);
        }


        public EventDescriptorCollection GetEvents(Attribute[] attributes)
        {
            return System.ComponentModel.TypeDescriptor.GetEvents(this.actualObject, attributes, true);
        }


        public EventDescriptorCollection GetEvents()
        {
            return System.ComponentModel.TypeDescriptor.GetEvents(this.actualObject, true);
        }


        public string GetComponentName()
        {
            return System.ComponentModel.TypeDescriptor.GetComponentName(this.actualObject, true);
        }


        public object GetPropertyOwner(PropertyDescriptor pd)
        {
            // Property descriptors call this to find the instance to get and set values on, so
            // returning the wrapped object routes those edits to it.
            return this.actualObject;
        }


        public AttributeCollection GetAttributes()
        {
            return System.ComponentModel.TypeDescriptor.GetAttributes(this.actualObject, true);
        }


        public PropertyDescriptorCollection GetProperties(Attribute[] attributes)
        {
            // TypeDescriptor applies the attribute filter first, and the appearance filter then
            // narrows that result.
            return RemoveNonAppearanceProperties(
                System.ComponentModel.TypeDescriptor.GetProperties(this.actualObject, attributes, true));
        }


        public PropertyDescriptorCollection GetProperties()
        {
            return RemoveNonAppearanceProperties(
                System.ComponentModel.TypeDescriptor.GetProperties(this.actualObject, true));
        }

        public object GetEditor(Type editorBaseType)
        {
            return System.ComponentModel.TypeDescriptor.GetEditor(this.actualObject, editorBaseType, true);
        }

        public PropertyDescriptor GetDefaultProperty()
        {
            return System.ComponentModel.TypeDescriptor.GetDefaultProperty(this.actualObject, true);
        }

        public EventDescriptor GetDefaultEvent()
        {
            return System.ComponentModel.TypeDescriptor.GetDefaultEvent(this.actualObject, true);
        }

        public string GetClassName()
        {
            return System.ComponentModel.TypeDescriptor.GetClassName(this.actualObject, true);
        }

        private static PropertyDescriptorCollection RemoveNonAppearanceProperties(PropertyDescriptorCollection pdc)
        {
            Type appearanceBaseType = typeof(Infragistics.Win.AppearanceBase);
            // The capacity of 4 is only a starting size; the list grows as needed.
            ArrayList propertyDescriptors = new ArrayList(4);

            // Go through the property descriptors and only keep the ones returning
            // the Appearance object.
            for (int i = pdc.Count - 1; i >= 0; i--)
            {
                // The loop runs from the last index down, so kept descriptors come out in reverse
                // order: for A, B, C where A and C qualify, the result is C, A.
                PropertyDescriptor pd = pdc[i];
                Type propertyType = pd.PropertyType;

                // Ignore the properties that return object.
                if ( typeof( object ) == propertyType )
                    continue;

                // Keeps properties typed exactly as AppearanceBase or as one of its derived classes.
                // IsSubclassOf ignores interfaces, so interface-typed properties are never kept.
                if (propertyType == appearanceBaseType || propertyType.IsSubclassOf(appearanceBaseType))
                {
                    propertyDescriptors.Add(pd);
                }
            }

            // Shrinks the list's capacity to its count before it is copied out.
            propertyDescriptors.TrimToSize();

            if (propertyDescriptors.Count > 0)
            {
                return new PropertyDescriptorCollection((PropertyDescriptor[])propertyDescriptors.ToArray(typeof(PropertyDescriptor)));
            }

            // When nothing matched, an empty result is built from null rather than from an empty
            // array.
            return new PropertyDescriptorCollection(null);
        }

        #endregion // AppearancesFilter
    }
}
