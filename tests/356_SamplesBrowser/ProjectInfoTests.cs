/*
 * Checks that ProjectInfo.Create still returns an info object when the project file has an
 * AssemblyName but no OutputPath, and that the info then has no AssemblyFile.
 */
using System.IO;
using Xunit;

namespace SamplesBrowser.Tests
{
	public class ProjectInfoTests
	{
		[Fact]
		public void ProjectWithoutOutputPath_GivesInfoWithNoAssemblyFile()
		{
			string folder = Path.Combine(Path.GetTempPath(), "ProjectInfo");
			Directory.CreateDirectory(folder);
			string project = Path.Combine(folder, "NoOutput.csproj");
			// The project XML has no OutputPath element, so no output folder can be derived for
			// the assembly.
			File.WriteAllText(project, "<Project><PropertyGroup><AssemblyName>NoOutput</AssemblyName></PropertyGroup></Project>");

			ProjectInfo info = ProjectInfo.Create(new FileInfo(Path.Combine(folder, "NoOutput.sln")), new FileInfo(project));

			Assert.NotNull(info);
			Assert.Null(info.AssemblyFile);
			Directory.Delete(folder, true);
		}
	}
}
