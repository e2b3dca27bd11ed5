// Stand-in for the command-line parser library Microsoft.Ddue.Tools.CommandLine (not its code): console helpers of a command-line program.
using System;
using System.Reflection;

namespace Microsoft.Ddue.Tools.CommandLine
{
	public static class ConsoleApplication
	{
		// Writes the running program's name and version, and its copyright when it has one.
		public static void WriteBanner()
		{
			Assembly assembly = Assembly.GetEntryAssembly();
			if (assembly == null)
				return;

			AssemblyName name = assembly.GetName();
			Console.WriteLine("{0} {1}", name.Name, name.Version);

			AssemblyCopyrightAttribute copyright = (AssemblyCopyrightAttribute)Attribute.GetCustomAttribute(assembly, typeof(AssemblyCopyrightAttribute));
			if (copyright != null)
				Console.WriteLine(copyright.Copyright);
		}
	}
}
