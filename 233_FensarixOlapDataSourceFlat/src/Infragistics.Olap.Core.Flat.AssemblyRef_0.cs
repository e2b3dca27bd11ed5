/*
 * Compile-time string constants for the assembly's name, product, description, build configuration
 * and string-resource base name.
 */
using System.Reflection;
using System.Resources;

namespace Fensarix.Olap.DataSource.Flat
{
    internal class AssemblyRef
    {

        public const string BaseResourceName = "Infragistics.Olap.Core.strings";


        internal const string AssemblyPrefix = "Fensarix";
        /// <summary>
        /// Built from AssemblyPrefix, so editing the prefix renames both this and AssemblyProduct.
        /// </summary>
        internal const string AssemblyName = AssemblyPrefix + ".Olap.DataSource.Flat.v20.2";
        internal const string AssemblyProduct = AssemblyPrefix + ".Olap.DataSource.Flat";
        internal const string AssemblyDescriptionBase = "Infragistics OLAP DataSource.Flat class library";
        internal const string Configuration = "Trial";
        internal const string ProductTitleSuffix = " [Trial]";
    }



}
