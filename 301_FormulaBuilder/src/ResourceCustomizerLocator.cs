/// <summary>
/// Holds one shared ResourceCustomizer instance, created once when the type initializes.
/// </summary>
internal class ResourceCustomizerLocator 
{ 
    #region Member Variables 

    internal static readonly Infragistics.Shared.ResourceCustomizer Customizer = new Infragistics.Shared.ResourceCustomizer(); 

    #endregion // Member Variables 
} 
