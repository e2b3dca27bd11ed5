#region Using directives

using System;
using System.Reflection;
using System.Resources;
using System.Runtime.CompilerServices;
using Infragistics.Shared;

#endregion // Using directives

// General Information about an assembly is controlled through the following 
// set of attributes
//
#region Auto-Generated Version Information

[assembly: AssemblyVersion( "20.2.20202.14" )]
[assembly: AssemblyFileVersion( "20.2.20202.14" )]

#endregion Auto-Generated Version Information

[assembly: AssemblyDescription( "" )]
[assembly: Obfuscation(Feature = "renaming", Exclude = true, ApplyToMembers = true)]

#region AssemblyRef 

[assembly: AssemblyFileMajorVersion("20")]
[assembly: AssemblyFileMinorVersion("2")]
#endregion // AssemblyRef 
