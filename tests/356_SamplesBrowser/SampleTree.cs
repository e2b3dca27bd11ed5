/*
 * Builds a throwaway installed samples tree that the samples browser finds through the registry,
 * and shares it as an xUnit collection fixture. The constructor writes five projects and their
 * solution and builds exes with resources for four of them. It then points the registry key and
 * the user config folder at the tree, and places the data files the browser needs beside its exe.
 * Only after that does it touch SampleData.Instance, whose one-time scan must see the finished
 * setup. Dispose undoes each step. The test parallelization setting in this file means tests that
 * share this tree run one at a time.
 */
using System;
using System.Collections.Generic;
using System.IO;
using System.Resources;
using Microsoft.Win32;
using Mono.Cecil;
using SamplesBrowser;
using Xunit;

[assembly: CollectionBehavior(DisableTestParallelization = true)]

namespace SamplesBrowser.Tests
{
	/// <summary>
	/// A temporary installed samples tree found through the install registry key, as the browser
	/// looks for it: Samples/CS/Samples.sln lists a feature sample (its code mentions
	/// "uniquesearchtoken"), a feature sample of another control, two showcase samples in different categories and a project whose exe
	/// was never built. The sample exes carry SamplesBrowser resources. User settings go to a
	/// temporary folder; the data files the browser reads beside its exe (here: the test runner's)
	/// are put there for the run.
	/// </summary>
	public sealed class SampleTree : IDisposable
	{
		/// <summary>
		/// The default value of this key under ClassesRoot holds the install root. Dispose builds
		/// the parent path again by hand, so both must stay in step.
		/// </summary>
		private const string RegistryKey = @"Infragistics\NetAdvantage\Net\Full\CLR4x\Version" + Globals.ShortVersion + @"\SDKInstallDir";

		/// <summary>
		/// Holds only data files this fixture created beside the browser exe, so Dispose never
		/// deletes files that were already there.
		/// </summary>
		private readonly List<string> copiedFiles = new List<string>();

		public SampleTree()
		{
			// A fresh GUID in "N" form (32 hex digits, no dashes) keeps each run's tree apart from
			// earlier or parallel ones.
			this.Root = Path.Combine(Path.GetTempPath(), "h1-samplesbrowser-" + Guid.NewGuid().ToString("N"));
			// The layout is Root/20<ShortVersion>/Windows Forms/Samples, and the registry value
			// points at Root.
			this.SamplesFolder = Path.Combine(this.Root, "20" + Globals.ShortVersion, "Windows Forms", "Samples");
			string cs = Path.Combine(this.SamplesFolder, "CS");
			// The CS folder needs no explicit call, because AddProject's CreateDirectory on
			// CS/<name> creates it.
			Directory.CreateDirectory(Path.Combine(this.SamplesFolder, "VB"));
			Directory.CreateDirectory(Path.Combine(this.SamplesFolder, "Showcase"));

			// This is the only sample whose VersionCreated and VersionUpdated equal the current
			// ShortVersion, and the only code file holding the search token.
			this.AddProject(cs, "Feature", "Form1.cs", "class Form1 { /* uniquesearchtoken */ }", new Dictionary<string, object>
			{
				{ "SampleName", "FeatureSample" },
				{ "DisplayText", "Feature Sample" },
				{ "SampleDescription", "Shows a feature." },
				{ "Controls", "WinGrid" },
				{ "FeatureCategories", "Display" },
				{ "VersionCreated", Globals.ShortVersion },
				{ "VersionUpdated", Globals.ShortVersion },
			});
			// Unlike the first sample, this one has no DisplayText and an older version, and it
			// uses a different control and category.
			this.AddProject(cs, "Editor", "Editor.cs", "class Editor { }", new Dictionary<string, object>
			{
				{ "SampleName", "EditorSample" },
				{ "SampleDescription", "Edits." },
				{ "Controls", "WinEditors" },
				{ "FeatureCategories", "Editing" },
				{ "VersionCreated", "19.1" },
				{ "VersionUpdated", "19.1" },
			});
			// Showcase samples carry a ShowcaseCategory instead of Controls and FeatureCategories.
			this.AddProject(cs, "Finance", "Finance.cs", "class Finance { }", Showcase("FinanceSample", "Finance"));
			this.AddProject(cs, "Health", "Health.cs", "class Health { }", Showcase("HealthSample", "Healthcare"));
			// Null resources write the project and code but skip the exe.
			this.AddProject(cs, "Missing", "Missing.cs", "class Missing { }", null);
			// The solution holds a header, one Project/EndProject block per project in the order
			// above, and an empty Global section, all with CRLF line endings.
			File.WriteAllText(Path.Combine(cs, "Samples.sln"),
				"Microsoft Visual Studio Solution File, Format Version 12.00\r\n" +
				Line("Feature") + Line("Editor") + Line("Finance") + Line("Health") + Line("Missing") +
				"Global\r\nEndGlobal\r\n");

			// The null name sets the key's default value.
			using (RegistryKey key = Registry.ClassesRoot.CreateSubKey(RegistryKey))
				key.SetValue(null, this.Root);

			// The config folder sits under Root, so deleting Root in Dispose also removes any
			// saved settings.
			Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", Path.Combine(this.Root, "config"));

			// The browser reads these files from its own exe folder, which here is the test
			// runner's. They are copied from the test output only when absent.
			string exeFolder = Utilities.GetSamplesBrowserExecutableFolder();
			foreach (string name in new[] { "FeatureSampleControlCategoryData.xml", "ShowcaseCategories.xml" })
			{
				string target = Path.Combine(exeFolder, name);
				if (!File.Exists(target))
				{
					File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, name), target);
					this.copiedFiles.Add(target);
				}
			}
			// A leftover index would hold data from another tree. Deleting it here makes the scan
			// index this tree, and Dispose removes it again.
			this.CodeSearchIndex = Path.Combine(exeFolder, "CodeSearchIndex");
			if (Directory.Exists(this.CodeSearchIndex))
				Directory.Delete(this.CodeSearchIndex, true);

			// The browser scans the tree once, on first use of its sample data.
			Assert.NotNull(SampleData.Instance.Samples);
		}

		public string Root { get; private set; }
		public string SamplesFolder { get; private set; }
		private string CodeSearchIndex { get; set; }

		/// <summary>
		/// A minimal resource set for a showcase sample, with no controls, feature categories or
		/// versions.
		/// </summary>
		private static Dictionary<string, object> Showcase(string name, string category)
		{
			return new Dictionary<string, object>
			{
				{ "SampleName", name },
				{ "SampleDescription", "A showcase." },
				{ "ShowcaseCategory", category },
			};
		}

		/// <summary>
		/// Builds one solution entry whose relative path is name\name.csproj and whose GUID is new
		/// and uppercase on each call.
		/// </summary>
		private static string Line(string name)
		{
			return "Project(\"{FAE04EC0-301F-11D3-BF4B-00C04F79EFBC}\") = \"" + name + "\", \"" + name + "\\" + name +
				".csproj\", \"{" + Guid.NewGuid().ToString().ToUpper() + "}\"\r\nEndProject\r\n";
		}

		// A project builds to Samples/bin/<name>/<name>.exe; with resources null no exe is made.
		private void AddProject(string solutionFolder, string name, string codeFile, string code, Dictionary<string, object> resources)
		{
			string folder = Path.Combine(solutionFolder, name);
			Directory.CreateDirectory(folder);
			File.WriteAllText(Path.Combine(folder, codeFile), code);
			// From Samples/CS/<name>, two levels up is Samples, so the output lands in
			// Samples/bin/<name>/, the folder the exe is written to below. Debug and Release share
			// it.
			string outputPath = @"..\..\bin\" + name + @"\";
			File.WriteAllText(Path.Combine(folder, name + ".csproj"),
				"<Project Sdk=\"Microsoft.NET.Sdk\">\n" +
				"  <PropertyGroup><OutputType>WinExe</OutputType><AssemblyName>" + name + "</AssemblyName></PropertyGroup>\n" +
				"  <PropertyGroup Condition=\"'$(Configuration)' == 'Debug'\"><OutputPath>" + outputPath + "</OutputPath></PropertyGroup>\n" +
				"  <PropertyGroup Condition=\"'$(Configuration)' == 'Release'\"><OutputPath>" + outputPath + "</OutputPath></PropertyGroup>\n" +
				"  <ItemGroup><Compile Include=\"" + codeFile + "\" /></ItemGroup>\n" +
				"</Project>\n");
			if (resources == null)
				return;

			string binFolder = Path.Combine(this.SamplesFolder, "bin", name);
			Directory.CreateDirectory(binFolder);
			// ResourceWriter fills the stream only on Generate. The bytes are then taken with
			// ToArray, so the stream position does not matter.
			MemoryStream data = new MemoryStream();
			ResourceWriter writer = new ResourceWriter(data);
			foreach (KeyValuePair<string, object> entry in resources)
				writer.AddResource(entry.Key, entry.Value);
			writer.Generate();
			// Mono.Cecil makes an assembly with only a module of kind Windows. Its one embedded
			// resource name starts with the project name, for example
			// "Feature.Resources.SamplesBrowser.SamplesBrowser.resources".
			AssemblyDefinition assembly = AssemblyDefinition.CreateAssembly(new AssemblyNameDefinition(name, new Version(1, 0)), name + ".exe", ModuleKind.Windows);
			assembly.MainModule.Resources.Add(new EmbeddedResource(name + ".Resources.SamplesBrowser.SamplesBrowser.resources", ManifestResourceAttributes.Public, data.ToArray()));
			assembly.Write(Path.Combine(binFolder, name + ".exe"));
		}

		public void Dispose()
		{
			// The key and the parents it left empty.
			string path = @"Infragistics\NetAdvantage\Net\Full\CLR4x\Version" + Globals.ShortVersion;
			// Deletes the version key with SDKInstallDir under it. The false argument means a
			// missing key does not throw.
			Registry.ClassesRoot.DeleteSubKeyTree(path, false);
			// Walks up one parent per pass. For example, after Version<ShortVersion> it checks
			// CLR4x, then Full, Net, NetAdvantage and the top key. Separators become '/' for
			// Path.GetDirectoryName and go back to '\' for the registry. An empty parent ends the
			// walk.
			for (path = Path.GetDirectoryName(path.Replace('\\', '/')); !string.IsNullOrEmpty(path); path = Path.GetDirectoryName(path))
			{
				string name = path.Replace('/', '\\');
				using (RegistryKey key = Registry.ClassesRoot.OpenSubKey(name))
				{
					// The walk stops at the first parent that is missing or still holds subkeys or
					// values, so keys shared with other software stay.
					if (key == null || key.SubKeyCount > 0 || key.ValueCount > 0)
						break;
				}
				Registry.ClassesRoot.DeleteSubKey(name, false);
			}
			foreach (string file in this.copiedFiles)
				File.Delete(file);
			if (Directory.Exists(this.CodeSearchIndex))
				Directory.Delete(this.CodeSearchIndex, true);
			Directory.Delete(this.Root, true);
		}
	}

	/// <summary>
	/// Tests marked with the "SampleTree" collection share one SampleTree, made before the first
	/// such test and disposed after the last.
	/// </summary>
	[CollectionDefinition("SampleTree")]
	public class SampleTreeCollection : ICollectionFixture<SampleTree>
	{
	}
}
