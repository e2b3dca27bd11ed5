/*
 * Holds string constants naming the assembly, its product, its string resources and a design-time
 * assembly. The class has no methods or instance state, and its constants are read by code outside
 * this class.
 */
using System;
using System.Reflection;
using System.Security;
using System.Security.Permissions;
using System.Resources;
using System.Windows.Forms;

using Infragistics.Shared;

internal class AssemblyRef
{
	/// <summary>
	/// Resource base name; its namespace prefix differs from AssemblyPrefix, so the two values are
	/// not interchangeable.
	/// </summary>
	public const string BaseResourceName = "Infragistics.Win.UltraWinGanttView.strings";
	internal const string AssemblyPrefix = "Fensarix";
	/// <summary>
	/// A fully qualified assembly name, so it resolves only to that exact version, culture and
	/// public key token.
	/// </summary>
	public const string Design = "Fensarix.Win.v20.2.Design, Version=20.2.20202.14, Culture=neutral, PublicKeyToken=7dd5c3163f2cd0cb";
	internal const string BinderAssemblyName = "Fensarix.Win.UltraWinGanttView.v20.2";
	internal const string AssemblyName = "Fensarix.Win.UltraWinGanttView.v20.2";
	internal const string AssemblyProduct = "Fensarix.Win.UltraWinGanttView";
	internal const string AssemblyDescriptionBase = "Infragistics UltraGanttView Control class library";
	internal const string Configuration = "Trial";
	internal const string ProductTitleSuffix = " [Trial]";
}
