 /*
  * Holds compile-time string constants naming the export assembly, a design-time assembly
  * reference, the resource base name and the build configuration.
  */
 using System.Resources; 
 using System.Reflection; 
 using Infragistics.Shared;
 
 internal class AssemblyRef
 {
     public const string BaseResourceName = "Infragistics.Win.UltraWinGrid.DocumentExport.strings";

     private const string AssemblyPrefix = "Fensarix";

   /// <summary>
   /// Fully qualified assembly name: name, Version, Culture and PublicKeyToken joined by commas,
   /// concatenated at compile time.
   /// </summary>
   public const string Design = "Fensarix.Win.v20.2.Design, " +
       "Version=" +  "20.2.20202.14" +  ", " +
       "Culture=neutral, " +
       "PublicKeyToken=7dd5c3163f2cd0cb" ;

      /// <summary>
      /// Derived from AssemblyPrefix, so changing the prefix renames this and AssemblyProduct
      /// together.
      /// </summary>
      internal const string AssemblyName = AssemblyPrefix + ".Win.UltraWinGrid.DocumentExport.v20.2";
      internal const string AssemblyProduct = AssemblyPrefix + ".Win.UltraWinGrid.DocumentExport";
      internal const string AssemblyDescriptionBase = "Infragistics UltraWinGrid Document Export class library"; 

   internal const string Configuration = "Trial";
      internal const string ProductTitleSuffix = " [Trial]";
 }
