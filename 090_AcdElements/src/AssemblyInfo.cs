using System.Reflection;
using AcdElements;
using Infragistics;

[assembly: AssemblyDescription(AssemblyRef.AssemblyDescriptionBase)]
[assembly: AssemblyProduct(AssemblyRef.AssemblyProduct)]

[assembly: StringResourceLocation(AssemblyRef.AssemblyName + ".Resources.SR")]

[assembly: AssemblyVersion("20.2.20202.16")]
