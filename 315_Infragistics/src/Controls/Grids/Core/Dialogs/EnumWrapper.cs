using System;
using Infragistics.Documents.Excel.CalcEngine;

namespace Infragistics.Controls.Grids.Core.Dialogs
{
    /// <summary>
    /// The EnumWrapper class allows us to take the members of an Enum and convert them into
    /// an array of ComboBoxListItems, containing the value (the enum value), and the display text.
    /// The display text in the case of SpreadsheetControl comes from the resource file.
    /// </summary>
    /// <typeparam name="TEnum">The generic type value that represents the enum</typeparam>
    public class EnumWrapper<TEnum> where TEnum : struct
    {
        /// <summary>
        /// The wrapped value; it also supplies the English name used in the resource key.
        /// </summary>
        private TEnum _enumValue;
        private string _enumTypeName;
        private string _enumValueNameLocalized;
        /// <summary>
        /// The type name becomes the resource key prefix, so it must match the prefix of the
        /// resource entries.
        /// </summary>
        internal EnumWrapper(TEnum enumValue, string enumTypeName)
        {
            this._enumValue = enumValue;
            this._enumTypeName = enumTypeName;
        }


        /// <summary>
        /// Overriden so that the ControlCollectionItems can easily return their item name (the localized name)
        /// </summary>
        public override string ToString()
        {
            return EnumValueNameLocalized;
        }

        /// <summary>
        /// The Enum value that this is built around
        /// </summary>
        public TEnum EnumValue { get { return this._enumValue; } }

        /// <summary>
        /// Returns the value for this Enum value from the resource file
        /// </summary>
        public string EnumValueNameLocalized 
        { 
            get
            {
                // The lookup result is cached. A null or empty result is looked up again on every
                // call, because empty cannot be told apart from "not yet loaded".
                if (String.IsNullOrEmpty(_enumValueNameLocalized))
                {
                    // For example, type name "Direction" and value Left give the key
                    // "Direction_Left".
                    string resourceKey = _enumTypeName + "_" + this.EnumNameValueNameEnglish;
                    _enumValueNameLocalized = SpreadsheetUtilities.GetResourceString(null, resourceKey);
                }

                return _enumValueNameLocalized;
            }
        }

        /// <summary>
        /// The value of the enum as a string in English, which very simply represents whatever the name
        /// of the Enum member is.
        /// </summary>
        internal string EnumNameValueNameEnglish
        {
            get
            {
                // This is the member name from Enum.ToString. A value that matches no single
                // member gives a number or a comma list, and then no resource key will match.
                return this._enumValue.ToString();
            }
        }

        /// <summary>
        /// A linear scan that returns the first match or null. Entries that are not
        /// EnumWrapper&lt;TEnum&gt; are skipped, so a mixed array is allowed.
        /// </summary>
        internal static EnumWrapper<TEnum> FindMatchingEnumEntryByEnglishName(Array enumWrapperArray, string englishNameToFind)
        {
            foreach (object entry in enumWrapperArray)
            {
                EnumWrapper<TEnum> wrapper = entry as EnumWrapper<TEnum>;

                if (wrapper != null && wrapper.EnumNameValueNameEnglish == englishNameToFind)
                    return wrapper;
            }

            return null;
        }

        /// <summary>
        /// Reading the localized name of each entry may load and cache its resource string. If two
        /// values share a translation, the first one in the array wins.
        /// </summary>
        internal static EnumWrapper<TEnum> FindMatchingEnumEntryByLocalizedName(Array enumWrapperArray, string localizedNameToFind)
        {
            foreach (object entry in enumWrapperArray)
            {
                EnumWrapper<TEnum> wrapper = entry as EnumWrapper<TEnum>;

                if (wrapper != null && wrapper.EnumValueNameLocalized == localizedNameToFind)
                    return wrapper;
            }

            return null;
        }

        /// <summary>
        /// Equals boxes each value. The loop cost grows with the array length, which is fine for
        /// enum-sized lists.
        /// </summary>
        internal static EnumWrapper<TEnum> FindMatchingEnumEntryByValue(Array enumWrapperArray, TEnum valueToFind)
        {
            foreach (object entry in enumWrapperArray)
            {
                EnumWrapper<TEnum> wrapper = entry as EnumWrapper<TEnum>;

                if (wrapper != null && wrapper.EnumValue.Equals(valueToFind))
                    return wrapper;
            }

            return null;
        }

    }
}
