/*
 * Starts the samples browser. It stops if another process with the same executable name is already
 * running. It then reads optional command-line switches that set error-logging and build options
 * on ValidationManager, and opens the main form. The return value of ParseCommandLineArguments
 * decides whether Main goes on: 0 ends the program before any window is shown.
 */
using System;
using System.Reflection;
using System.Diagnostics;
using System.Windows.Forms;
using Infragistics.Win.UltraMessageBox;

using System.IO;

using SamplesBrowser.Validation;
using Microsoft.Ddue.Tools.CommandLine;

namespace SamplesBrowser
{
	internal static class Program
	{
		/// <summary>
		/// The main entry point for the application.
		/// </summary>
		[STAThread]
		private static void Main( string[] commandLineArgs )
		{
			// Done only when arguments were passed, and before the banner and any help or error
			// text are written to the console.
			if ( commandLineArgs != null && commandLineArgs.Length != 0 )
				NativeWindowMethods.AttachConsoleApi();

			// The result includes this process itself, so a count above one means another copy is
			// already running.
			Process[] startedProcesses = Process.GetProcessesByName( Path.GetFileNameWithoutExtension( Assembly.GetEntryAssembly().Location ) );
			if ( startedProcesses.Length > 1 )
			{
				UltraMessageBoxManager.Show( SamplesBrowser.strings.Another_Instance_Running_MessageText,
					SamplesBrowser.strings.Another_Instance_Running_MessageTitle );
				return;
			}

			// Parsing must come before the form is created, because the switches set static
			// ValidationManager properties.
			if ( ParseCommandLineArguments( commandLineArgs ) == 0 )
				return;

			Application.EnableVisualStyles( );
			Application.SetCompatibleTextRenderingDefault( false );
			Application.Run( new frmMain( ) );
		}
		
		/// <summary>
		/// Returns 0 only on the help path. Every other path returns 1 and lets Main open the form,
		/// including parse errors and unnamed arguments. Switches are matched by the names held in
		/// the local strings below, which are also used to build the usage line.
		/// </summary>
		internal static int ParseCommandLineArguments( string[] commandLineArgs )
		{
			ConsoleApplication.WriteBanner();

			OptionCollection switches = new OptionCollection();
			switches.Add( new SwitchOption( "?", "Show this help page." ) );

			string logToFile_Switch = "logToFile";
			switches.Add( new StringOption( logToFile_Switch
				, "[Optional] Log errors to the specified filename."
				, "logFilePath" ) );

			string showLogFileOnError_Switch = "showLogFileOnError";
			switches.Add( new SwitchOption( showLogFileOnError_Switch
				, "[Optional] Displays the log file if there are any errors. " +
				  "This option is not valid unless LogToFile is specified with a valid file name." ) );

			string showErrorsDialogOnError_Switch = "showErrorsDialogOnError";
			switches.Add( new SwitchOption( showErrorsDialogOnError_Switch
				, "[Optional] Displays the error dialog if there are any errors." ) );

			string buildSamplesIfNeeded_Switch = "buildSamplesIfNeeded";
			switches.Add(new SwitchOption(buildSamplesIfNeeded_Switch
				, "[Optional] When the samples browser run, it will automatically build " +
				  "any samples it finds that are not build (have no assembly file)."));

			ParseArgumentsResult parseResult = switches.ParseArguments( commandLineArgs );

			// show help
			if ( parseResult.Options[ "?" ].IsPresent )
			{
				Console.WriteLine();
				Console.WriteLine( string.Format( "SamplesBrowser /{0}:\"C:\\\" [/{1}] [/{2}] [/{3}]",
					logToFile_Switch,
					showLogFileOnError_Switch,
					showErrorsDialogOnError_Switch,
					buildSamplesIfNeeded_Switch ) );

				switches.WriteOptionSummary( Console.Out );

				// Blocks until console input arrives, before returning 0.
				Console.Read( );

				return 0;
			}

			// Parse errors and stray unnamed arguments are reported on the console, and none of
			// the switches below is applied.
			if ( !parseResult.Success )
			{
				parseResult.WriteParseErrors( Console.Out );
				return 1;
			}
			else if ( parseResult.UnusedArguments.Count > 0 )
			{
				Console.WriteLine( "There should be no unnamed arguments." );
				return 1;
			}

			if ( parseResult.Options[ logToFile_Switch ].IsPresent )
			{
				// Environment variables are expanded first, then the path is made absolute against
				// the current directory. For example, "%TEMP%\errors.log" becomes a full path
				// under the temp folder.
				ValidationManager.LogFileName = Path.GetFullPath( Environment.ExpandEnvironmentVariables( ( string )parseResult.Options[ logToFile_Switch ].Value ) );

				// This switch is read only inside the log-file branch, so given on its own it has
				// no effect.
				if ( parseResult.options[ showLogFileOnError_Switch ].IsPresent )
					ValidationManager.ShowLogFileOnError = true;				
			}

			if ( parseResult.Options[ showErrorsDialogOnError_Switch ].IsPresent )
				ValidationManager.ShowErrorsDialogOnError = true;

			if (parseResult.Options[buildSamplesIfNeeded_Switch].IsPresent)
				ValidationManager.BuildSamplesIfNeeded = true;
			
			return 1;
		}
	}
}
