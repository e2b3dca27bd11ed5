// Class is generically declared and referenced for every Assembly. 
internal class AssemblyRef 
{ 
    #region Constants 
    /// <summary>
    /// Base name for looking up the string resources; unlike the names below, it is a full literal
    /// and is not built from AssemblyPrefix.
    /// </summary>
    public const string BaseResourceName    = "Infragistics.Win.UltraWinCalcManager.FormulaBuilder.strings"; 
    private const string AssemblyPrefix = "Fensarix"; 
    /// <summary>
    /// Built by concatenating AssemblyPrefix, so changing the prefix renames both AssemblyName and
    /// AssemblyProduct.
    /// </summary>
    internal const string AssemblyName      = AssemblyPrefix + ".Win.UltraWinCalcManager.v20.2.FormulaBuilder"; 

    internal const string AssemblyProduct   = AssemblyPrefix + ".Win.UltraWinCalcManager"; 
    internal const string AssemblyDescriptionBase = "Infragistics UltraCalcManager component designer library"; 

    internal const string Configuration     = "Trial"; 
    #endregion //Constants 
} 
