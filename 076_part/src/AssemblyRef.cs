/// <summary>
/// Internal class used as a reference for attributes on the current assembly.
/// </summary>
internal class AssemblyRef
{
	#region Members

	/// <summary>
	/// Being const, these strings are compile-time values, so assembly-level attributes can take
	/// them as arguments.
	/// </summary>
	internal const string AssemblyName = "TeldeNix.Controls.Charts.XamFinancialChart";
	internal const string AssemblyProduct = "Infragistics Ultimate";
	/// <summary>
	/// Base text that a description attribute can build on.
	/// </summary>
	internal const string AssemblyDescriptionBase = "FinancialChart Component for WPF";
	/// <summary>
	/// Starts with a comma and space so appending it to AssemblyName gives a full assembly display
	/// name that carries the public key.
	/// </summary>
	internal const string AssemblySuffixFull_SL = ", PublicKey=002400000480000094000000060200000024000052534131000400000100010001afa6285b0af5cdd03aa2b6fdaf33fc4759cf9cd9bcf8b778ae60b9fcf71fc8126b78dbf930519614013b7999297907dd9c00bcc487a14f4c6733fe9adb96c053f005d7148f1666fcb882a0f9ba4307c85694b3322889dab357ad5cefd72ccc45e1b6973bdd2f15b2a300077b8d9de30739200887c5407c8a68c90345cbc4f1";

	#endregion Members
}
