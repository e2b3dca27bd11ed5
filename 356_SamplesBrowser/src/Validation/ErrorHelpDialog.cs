// Written for the browser: the first commit calls this class but does not hold it; its behaviour follows the callers.
using System.Drawing;
using System.Windows.Forms;

namespace SamplesBrowser.Validation
{
	/// <summary>
	/// Explains one kind of validation error and how to fix it.
	/// </summary>
	internal class ErrorHelpDialog : Form
	{
		private readonly TextBox txtHelp = new TextBox();

		public ErrorHelpDialog()
		{
			this.Text = "Error Help";
			this.ClientSize = new Size(480, 200);
			this.StartPosition = FormStartPosition.CenterParent;
			this.txtHelp.Multiline = true;
			this.txtHelp.ReadOnly = true;
			this.txtHelp.Dock = DockStyle.Fill;
			this.Controls.Add(this.txtHelp);
		}

		internal string HelpText
		{
			get { return this.txtHelp.Text; }
		}

		public void Show(IWin32Window owner, ErrorType errorType)
		{
			// The title carries the enum member's name, so ErrorType.ProjectHasNoAssemblyFile
			// gives "Error Help: ProjectHasNoAssemblyFile".
			this.Text = "Error Help: " + errorType;
			this.txtHelp.Text = GetHelpText(errorType);
			// Opens the dialog without blocking the owner; calling Show again on an open dialog
			// replaces its title and text.
			this.Show(owner);
		}

		private static string GetHelpText(ErrorType errorType)
		{
			// Stacked case labels give several error types one shared message, e.g. both
			// missing-assembly errors point to building the sample.
			switch (errorType)
			{
				case ErrorType.AssemblyFileForProjectNotFound:
				case ErrorType.CannotFindSampleAssemblyFile:
					return "The sample's executable was not found where its project's OutputPath puts it. Build the sample's solution (or start the browser with /buildSamplesIfNeeded).";
				case ErrorType.ProjectHasNoAssemblyFile:
					return "The project file names no OutputPath for its Debug and Release configurations. Add both.";
				case ErrorType.SampleOutputPathIncorrect:
					return "The sample builds into a Debug or Release folder. Set its OutputPath to the bin folder itself.";
				case ErrorType.FailedToFindRootSamplesFolder:
				case ErrorType.FailedToFindImportantSamplesFolder:
				case ErrorType.NoSampleSolutionFilesFound:
					return "The Samples folder (with its CS, VB and Showcase solution folders) was not found above the browser's folder.";
				case ErrorType.SolutionContainsNonexistentProject:
					return "The solution lists a project file that does not exist. Remove it from the solution or restore the project.";
				case ErrorType.CSharpSampleSolutionNotFound:
				case ErrorType.VBSampleSolutionNotFound:
					return "The sample has no solution in that language. Add the sample's project to a solution under Samples/CS or Samples/VB.";
				// Every error type not listed above counts as a bad or missing resource entry and
				// gets this generic message.
				default:
					// The type name goes into the text through the enum's ToString, so the reader
					// can tell which resource entry to check.
					return "The sample's SamplesBrowser.resx is missing this entry or holds an invalid value (" + errorType + "). Fix the entry and rebuild the sample.";
			}
		}
	}
}
