using System;
using System.Collections;
using System.Collections.Generic;

namespace Infragistics.Win.UltraWinGrid
{
    /// <summary>
    /// A cache that stores information about the last filter value for an "IN" filter condition
    /// </summary>
    internal class InOperatorCache
    {
        /// <summary>
        /// The last filter value
        /// </summary>
        object lastValue;
        /// <summary>
        /// The collection of string values represented by the filter value
        /// </summary>
        System.Collections.IEnumerable items;
        /// <summary>
        /// Indicates whether the filter is case insensitive
        /// </summary>
        bool isCaseInsensitive;
        /// <summary>
        /// The cached in-operand-object
        /// </summary>
        InOperand cachedInOperand;
        /// <summary>
        /// The column's data type when the cache was built
        /// </summary>
        System.Type dataType;

        /// <summary>
        /// Initializes a new <see cref="InOperatorCache"/>
        /// </summary>
        /// <param name="filterCondition">The filter condition whose filter value will be cached</param>
        /// <param name="lastValue">The last filter value</param>
        /// <param name="items">The collection of string values represented by the filter value</param>
        /// <param name="isCaseInsensitive">Indicates whether the filter is case insensitive</param>
        public InOperatorCache(FilterCondition filterCondition, object lastValue, System.Collections.IEnumerable items, bool isCaseInsensitive)
        {
            // The column's data type is captured here so that IsValid compares against the type the cache was built for.
            this.dataType = filterCondition.Column.DataType;
            this.lastValue = lastValue;
            this.items = items;
            this.isCaseInsensitive = isCaseInsensitive;
            // The operand is built once from items here and reused by every IsMatch call, so later
            // changes to filterCondition or lastValue do not rebuild it; a new cache must be
            // created instead.
            this.cachedInOperand = new InOperand( items );
        }

        /// <summary>
        /// Indicates whether the cached data is valid for the specified arguments
        /// </summary>
        /// <param name="lastValue">The filter value to test</param>
        /// <param name="isCaseInsensitive">A bool specifying whether the comparison should be case insensitive</param>
        /// <param name="dataType">The data type for the filter value</param>
        /// <returns>True if the cached data is valid for the spedified arguments, otherwise false</returns>
        internal bool IsValid(object lastValue, bool isCaseInsensitive, System.Type dataType)
        {
            // lastValue is compared by reference, so an equal but separate value (for example a
            // newly built string with the same text) makes the cache invalid and forces a rebuild.
            return this.lastValue == lastValue &&
                this.isCaseInsensitive == isCaseInsensitive &&
                DataType == dataType;
        }

        /// <summary>
        /// Gets the cached data type
        /// </summary>
        private System.Type DataType
        {
            // The data type is stored at construction, so changing the column's data type
            // afterwards makes IsValid return false for the new type.
            get { return this.dataType; }
        }

        /// <summary>
        /// Indicates whether the argument value "is in" any of the keys in the cached keys hashtable
        /// </summary>
        /// <param name="value">The value to test</param>
        /// <param name="filterCondition">The filter condition which is calling this method</param>
        /// <returns>True if the argument value is in the set of cached keys, otherwise false.</returns>
        internal bool IsMatch(object value, FilterCondition filterCondition)
        {
            // The filterCondition passed here is the caller's, not the one given at construction,
            // so matching follows the condition making the call.
            return this.cachedInOperand.IsMatch( value, filterCondition );
        }

        /// <summary>
        /// Returns the cached InOperand object.
        /// </summary>
        internal InOperand CachedInOperand
        {
            get { return this.cachedInOperand; }
        }
    }
}
