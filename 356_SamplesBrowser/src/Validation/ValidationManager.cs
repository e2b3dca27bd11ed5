/*
 * Collects validation errors for samples and projects in one static BindingList, and can copy each
 * error to a log file and show them once validation finishes. Each Log method formats a message,
 * tags it with an ErrorType and a context object, and passes it to AddError. AddError appends the
 * error to Errors and writes one line to the log when file logging is on. Setting LogFileName
 * turns file logging on or off, and the file itself is created on the first error written.
 * ValidateSamples needs SampleData loaded, and ValidationComplete then opens the log or the dialog
 * if anything was recorded.
 */
using System;
using System.ComponentModel;
using System.Diagnostics;
using System.Drawing;
using System.IO;
using System.Windows.Forms;
using System.Collections.Generic;
using System.Linq;
using SamplesBrowser.FeatureSampleData;
using Infragistics.Win;

namespace SamplesBrowser.Validation
{
    /// <summary>
    /// This class is used to log errors in the Samples browser as it runs. The intention is to
    /// use this only for errors that are worth the time of the designated owners of the
    /// Samples Browser. e.g. It's fine to put an assert in the browser if there is definitely
    /// a problem. However, If the problem is caused by someone who is not a designated sample
    /// browser owner, then it should be logged here. i.e. an error should be shown for a problem
    /// in a sample, but an assert should be shown for a problem in the sample browser code.
    /// </summary>
    internal static class ValidationManager
    {
        /// <summary>
        /// Created on first use by Errors; this class never removes entries, so the list grows for
        /// the life of the process.
        /// </summary>
        private static BindingList<Error> errors;
        /// <summary>
        /// Changed only by the LogFileName setter; true exactly when the last name set was
        /// non-empty.
        /// </summary>
        private static bool fileLoggingEnabled = false;
        private static string logFileName;
        /// <summary>
        /// Opened lazily by LogFileStreamWriter and closed only by DisposeLogFileStreamWriter.
        /// </summary>
        private static StreamWriter logFileStreamWriter;

        private static bool showLogFileOnError = false;
        /// <summary>
        /// ShowLogFileOnError and ShowErrorsDialogOnError take effect only in ValidationComplete,
        /// and only when errors exist.
        /// </summary>
        private static bool showErrorsDialogOnError = false;
        private static ErrorsDialog errorsDialog;
        private static bool buildSamplesIfNeeded = false;
        internal static bool BuildSamplesIfNeeded { get { return buildSamplesIfNeeded; } set { buildSamplesIfNeeded = value; } }

        internal static ErrorsDialog ErrorsDialog 
        {
            get
            {
                // Created once and reused for every later show.
                if (errorsDialog == null)
                {
                    errorsDialog = new ErrorsDialog();
                }
                return errorsDialog;
            }
        }

        // This list should be kept in sync with 'FeatureSampleControlCategoryData.xml'
        internal static HashSet<string> validFeatureCategories = new HashSet<string>() { "Display", "Information", "Navigation", "Organization", "Editing", "Selection", "Styling", "Data", "Exporting", "Printing" };

        private static bool FileLoggingEnabled { get { return fileLoggingEnabled; } }

        internal static string LogFileName
        {
            get { return logFileName; }
            set
            {
                logFileName = value;
                // Null or empty disables logging and closes any open writer; a non-empty name only
                // enables logging, and a writer that is already open keeps writing to the file it
                // opened.
                if ( string.IsNullOrEmpty(logFileName) )
                {
                    fileLoggingEnabled = false;
                    DisposeLogFileStreamWriter();
                }
                else
                {
                    fileLoggingEnabled = true;
                }
            }
        }

        private static StreamWriter LogFileStreamWriter
        {
            get
            {
                // Returns null when logging is off, so callers check FileLoggingEnabled first, as
                // AddError does.
                if (! FileLoggingEnabled) return null;

                if (logFileStreamWriter == null)
                {
                    // Each time the writer is opened, any existing log file is deleted, so the
                    // file holds only errors written since then; a missing folder is created
                    // first.
                    if (File.Exists(LogFileName))
                    {
                        File.Delete(LogFileName);
                    }

                    string folder = Path.GetDirectoryName(LogFileName);

                    // An empty folder means a bare file name relative to the working directory, so
                    // no folder is created.
                    if (!string.IsNullOrEmpty(folder) && !Directory.Exists(folder))
                    {
                        Directory.CreateDirectory(folder);
                    }
                                                
                    logFileStreamWriter = new StreamWriter(LogFileName);
                    // AutoFlush puts each error on disk at once, so the file is complete when
                    // ValidationComplete opens it while the writer is still open.
                    logFileStreamWriter.AutoFlush = true;
                }

                return logFileStreamWriter;
            }
        }

        internal static bool ShowLogFileOnError
        {
            get { return showLogFileOnError; }
            set { showLogFileOnError = value; }
        }

        internal static bool ShowErrorsDialogOnError
        {
            get { return showErrorsDialogOnError; }
            set { showErrorsDialogOnError = value; }
        }

        /// <summary>
        /// Public and bindable, so a bound view sees each error as AddError appends it.
        /// </summary>
        public static BindingList<Error> Errors
        {
            get
            {
                if (errors == null)
                {
                    errors = new BindingList<Error>();
                }

                return errors;
            }
        }

        /// <summary>
        /// Every Log method ends here; the error is always kept in Errors, even when file logging
        /// is off.
        /// </summary>
        private static void AddError( Error error)
        {
            Errors.Add(error);

            if (FileLoggingEnabled)
            {
                // WriteLine(object) writes the error's ToString(); this access may be what creates
                // the log file.
                LogFileStreamWriter.WriteLine(error);
            }
        }

        /// <summary>
        /// Flushes, disposes and clears the field, so the next access to LogFileStreamWriter
        /// deletes and reopens the file if logging is enabled again.
        /// </summary>
        private static void DisposeLogFileStreamWriter()
        {
            if (logFileStreamWriter != null)
            {
                logFileStreamWriter.Flush();
                logFileStreamWriter.Dispose();
                logFileStreamWriter = null;
            }
        }

        internal static List<string> GetAllValidControlNames()
        {
            HashSet<string> controlNames = new HashSet<string>();
            // FullList is used for each category's controls so controls hidden by the current
            // filter still count as valid; the HashSet drops names that appear under more than one
            // category.
            foreach ( SampleControlCategory csc in SampleData.Instance.FeatureSamplesByCategory)
            {
                foreach ( SampleControl sc in csc.SampleControls.FullList)
                {
                    controlNames.Add(sc.Name);
                }
            }

            // Returned sorted; ValidateSamples searches it with List.Contains, a linear scan for
            // each lookup.
            List<string> controlNamesList = controlNames.ToList();
            controlNamesList.Sort();
            return controlNamesList;
        }

        private static void ShowErrorsDialog()
        {
            // The first open form is the owner, so at least one form must be open; Show is
            // modeless and returns at once.
            ErrorsDialog.Show(Application.OpenForms[0]);
        }

        
        internal static void ValidationComplete()
        {
            // The only validation that should ever occur after the UI has been displayed is:
            // - Missing Source Code
            // everything else should occur first.

            if (Errors.Count > 0)
            {
                // Both flags are needed to open the log; when logging is off, nothing is opened
                // even if errors exist.
                if (FileLoggingEnabled && ShowLogFileOnError)
                {
                    Process.Start(LogFileName);
                }

                if (ShowErrorsDialogOnError)
                {
                    ShowErrorsDialog();
                }
            }
        }

        internal static void LogAssemblyFileForProjectNotFoundError(ProjectInfo projectInfo )
        {
            string errorDescription = string.Format("Assembly file (exe) for project '{0}' does not exist. " +
                                                    "Perhaps the sample needs to be built?", projectInfo.ProjectFile);
            // Each Log method adds exactly one Error; the third constructor argument is the object
            // the error is about, here the project.
            AddError( new Error(ErrorType.AssemblyFileForProjectNotFound, errorDescription, projectInfo));
        }

        internal static void LogFailedToFindRootSamplesFolderError(string dataRegistryKey, string sampleBrowserExecutableFolder)
        {
            string errorDescription = string.Format("Failed to find the Root Samples Folder. " + 
                                                    "Tried the registry: '{0}' and also walking up from the SamplesBrowser exe: '{1}'.", 
                                                    dataRegistryKey, sampleBrowserExecutableFolder);
            // This error carries no context object, only the two places that were searched.
            AddError(new Error(ErrorType.FailedToFindRootSamplesFolder, errorDescription));
        }
        
        internal static void LogFailedToFindImportantSamplesFolderError(string folder)
        {
            string errorDescription = string.Format("Folder not found: '{0}'", folder);
            AddError( new Error(ErrorType.FailedToFindImportantSamplesFolder, errorDescription, folder ));
        }

        internal static void LogNoSolutionFilesFoundError(string rootSamplesFolder)
        {
            // string.Format with no arguments returns the text unchanged; the root folder is
            // attached as the error's context.
            string errorDescription = string.Format("No sample sln files found.");
            AddError(new Error(ErrorType.NoSampleSolutionFilesFound, errorDescription, rootSamplesFolder));
        }

        internal static void LogProjectHasNoAssemblyFileError(ProjectInfo projectInfo)
        {
            string errorDescription = string.Format("Project '{0}' has no assemblyfile defined.", projectInfo.ProjectFile);
            AddError(new Error(ErrorType.ProjectHasNoAssemblyFile, errorDescription, projectInfo));
        }

        internal static void LogSampleOutputPathIncorrectError(ProjectInfo projectInfo, string configuration)
        {
            string errorDescription = string.Format("The OutputPath of the '{0}' configuration of project '{1}' is incorrect. " +
                                                    "All samples should output directly to the bin folder and never to release or debug folders.",
                                                    configuration, projectInfo.ProjectFile);
            // configuration is the name put into the message, "Debug" or "Release" when called
            // from ValidateOutputPaths.
            AddError(new Error(ErrorType.SampleOutputPathIncorrect, errorDescription, projectInfo));
        }

        internal static void LogSolutionContainsNonExistentProjectError(string solutionFileName, string projectFileName)
        {
            string errorDescription = string.Format("Solution: '{0}' contains a reference to a project file: '{1}', which does not exist.", 
                                                    solutionFileName, projectFileName);
            // The solution file name, not the missing project, is the error's context.
            AddError(new Error(ErrorType.SolutionContainsNonexistentProject, errorDescription, solutionFileName));
        }

        

        internal static void LogSampleError(ErrorType errorType, SampleInfo sampleInfo, string errorDescription, params object[] args)
        {
            // errorDescription is a composite format string filled from args. For example, "Cannot
            // find assembly file '{0}' for sample '{1}'" with "Demo.exe" and "Grid" gives "Cannot
            // find assembly file 'Demo.exe' for sample 'Grid'". A literal brace in the text must
            // be doubled.
            string formattedErrorDescription = string.Format(errorDescription, args);
            AddError(new Error(errorType, formattedErrorDescription, sampleInfo));
        }

        
        internal static void ValidateSamples()
        {
            // Valid control names are gathered once before the loop. Every check below runs for
            // each sample and may add its own error; there is no early exit.
            List<string> validControlNames = GetAllValidControlNames();
            foreach (SampleInfo sampleInfo in SampleData.Instance.Samples)
            {
                // This check and the next three run for showcase samples too.
                if (!sampleInfo.CanLaunchSampleExe)
                {
                    LogSampleError(ErrorType.CannotFindSampleAssemblyFile, sampleInfo,
                                    "Cannot find assembly file '{0}' for sample '{1}'", sampleInfo.AssemblyFileNameResolved,
                                    sampleInfo.Name);
                }

                if (string.IsNullOrEmpty(sampleInfo.Name))
                {
                    // Name is empty here, so the message reads "Sample '' has no SampleName ...".
                    LogSampleError(ErrorType.SampleMissingSampleName, sampleInfo,
                                   "Sample '{0}' has no SampleName in the SamplesBrowser.resx.",
                                   sampleInfo.Name);
                }

                if (string.IsNullOrEmpty(sampleInfo.Description))
                {
                    LogSampleError(ErrorType.SampleMissingDescription, sampleInfo,
                                   "Sample '{0}' has no Description in the SamplesBrowser.resx.",
                                   sampleInfo.Name);
                }

                // Check preview images
                foreach (PreviewImageSize previewSize in Enum.GetValues(typeof(PreviewImageSize)))
                {
                    // Every value of PreviewImageSize is checked; a missing image adds one error
                    // and skips the size check for that size.
                    Image previewImage = sampleInfo.GetPreviewImage(previewSize);
                    if (previewImage == null)
                    {
                        LogSampleError(ErrorType.SampleMissingPreviewImage, sampleInfo,
                                        "The samples browser failed to find the '{0}' preview image for sample '{1}'.",
                                        previewSize, sampleInfo.Name);
                    }
                    else
                    {
                        Size previewImageSize = Utilities.GetPreviewImageSize(previewSize);
                        // Size equality requires both the width and the height to match the
                        // expected size from Utilities.GetPreviewImageSize.
                        if (previewImageSize != previewImage.Size)
                        {
                            LogSampleError(ErrorType.PreviewImageIncorrectSize, sampleInfo,
                                            "The preview image for '{0}' is the wrong size for sample '{1}'. Expected size: '{2}'. Actual size: '{3}'.",
                                            previewSize, sampleInfo.Name, previewImageSize, previewImage.Size);
                        }
                    }
                }                    

                // If it's a regular sample, make sure it has a solution file.

                // Ignore show case samples because some of them use eboss 
                // data and don't really need a sample solution
                // We can't simply see if the SampleInfo is an ShowcaseSampleInfo
                // because it may have been loaded from data if the tests are run without
                // the showcase samples assembly.
                if (string.IsNullOrEmpty(sampleInfo.ShowcaseCategory))
                {
                    // C# and VB solutions are checked separately, so a sample missing both logs
                    // two errors.
                    if ( !sampleInfo.CanOpenCSSample)
                    {
                        LogSampleError(ErrorType.CSharpSampleSolutionNotFound, sampleInfo,
                                       "Cannot find C# sample solution for sample '{0}'",
                                       sampleInfo.Name);                        
                    }
    
                    if ( !sampleInfo.CanOpenVBSample)
                    {
                        LogSampleError(ErrorType.VBSampleSolutionNotFound, sampleInfo,
                                       "Cannot find VB sample solution for sample '{0}'",
                                       sampleInfo.Name);
                    }
                
                    // An empty Controls list logs one error and skips the name check; otherwise
                    // each listed name not found in validControlNames logs its own error.
                    if (sampleInfo.Controls.Count == 0)
                    {
                        LogSampleError(ErrorType.SampleListsNoControls, sampleInfo,
                                        "The samples browser failed to find any controls listed for sample '{0}'. " +
                                        "This could mean that the SamplesBrowser.Resx file does not contain a Controls entry, or that the entry is invalid.",
                                        sampleInfo.Name);
                    }
                    else
                    {
                        // See if the controls listed in the resx are valid controls names. 
                        // This can help validate against typos in the resx for the control names.
                        foreach (string controlName in sampleInfo.Controls)
                        {
                            if (!validControlNames.Contains(controlName))
                            {
                                LogSampleError(ErrorType.SampleListsUndefinedControl, sampleInfo,
                                               "The sample '{0}' lists a Control named '{1}' which is undefined in the samples browser. " +
                                               "Check to make sure the control is spelled correctly in the SamplesBrowser.resx file for the sample. Or, " +
                                               "if this is a new control, it must be added to FeatureSampleControlCategoryData.xml in the Samples Browser.",
                                                sampleInfo.Name, controlName);
                            }
                        }
                    }

                    // The same pattern for feature categories, checked against the fixed
                    // validFeatureCategories set instead of the loaded data.
                    if (sampleInfo.FeatureCategories.Count == 0)
                    {
                        LogSampleError(ErrorType.SampleListsNoFeatureCategories, sampleInfo,
                                        "The samples browser failed to find any Feature categories listed for sample '{0}'. " +
                                        "This could mean that the SamplesBrowser.Resx file does not contain a FeatureCategories entry, or that the entry is invalid.",
                                        sampleInfo.Name);
                    }
                    else
                    {
                        // See if the FeatureCategories listed in the resx are valid feature category names. 
                        // This can help validate against typos in the resx for the feature category names.
                        foreach (string featureCategory in sampleInfo.FeatureCategories)
                        {
                            if (!validFeatureCategories.Contains(featureCategory))
                            {
                                LogSampleError(ErrorType.SampleListsUndefinedFeatureCategory, sampleInfo,
                                               "The sample '{0}' lists a FeatureCategory named '{1}' which is undefined in the samples browser. " +
                                               "Check to make sure the control is spelled correctly in the SamplesBrowser.resx file for the sample. " +
                                               "If this sample requires a new FeatureCategory, then you must get approval from the team lead and/or UX to add a new one.",
                                                sampleInfo.Name, featureCategory);
                            }
                        }
                    }

                    // VersionCreated and VersionUpdated are checked independently; only null or
                    // empty counts as missing.
                    if (string.IsNullOrEmpty( sampleInfo.VersionCreated))
                    {
                        LogSampleError(ErrorType.SampleMissingVersionCreated, sampleInfo,
                                       "Sample '{0}' has no VersionCreated in the in the SamplesBrowser.resx.",
                                       sampleInfo.Name);
                    }

                    if (string.IsNullOrEmpty(sampleInfo.VersionUpdated))
                    {
                        LogSampleError(ErrorType.SampleMissingVersionUpdated, sampleInfo,
                                       "Sample '{0}' has no VersionUpdated in the in the SamplesBrowser.resx.",
                                       sampleInfo.Name);
                    }
                }
            }
        }

        /// <summary>
        /// Only the "\debug" and "\release" entries of invalidOutputPathStrings are acted on, and
        /// the switch ignores any other entry. The debug path is tested only against "\debug" and
        /// the release path only against "\release". A null path is skipped.
        /// </summary>
        internal static void ValidateOutputPaths(ProjectInfo project, string outputPathDebug, string outputPathRelease)
        {
            foreach (string invalidString in ProjectInfo.invalidOutputPathStrings)
            {
                switch (invalidString)
                {
                    case @"\debug":
                        // ToLower makes the match case-insensitive: "bin\Debug" becomes
                        // "bin\debug" and logs a Debug error, while a path with a trailing
                        // backslash such as "bin\Debug\" does not end with "\debug" and passes.
                        if (outputPathDebug != null && outputPathDebug.ToLower().EndsWith(invalidString))
                        {
                            LogSampleOutputPathIncorrectError(project, "Debug");
                        }
                        break;
                    case @"\release":
                        // The release path gets the same test, against "\release" only.
                        if (outputPathRelease != null && outputPathRelease.ToLower().EndsWith(invalidString))
                        {
                            LogSampleOutputPathIncorrectError(project, "Release");
                        }
                        break;
                }
            }
        }
    }


    /// <summary>
    /// Tags each Error with its kind; the Log methods above pass one of these values to the Error
    /// constructor.
    /// </summary>
    internal enum ErrorType
    {
        AssemblyFileForProjectNotFound,
        CannotFindSampleAssemblyFile,
        FailedToFindRootSamplesFolder,
        FailedToFindImportantSamplesFolder,
        NoSampleSolutionFilesFound,
        ProjectHasNoAssemblyFile,
        SampleListsUndefinedControl,
        SampleListsUndefinedFeatureCategory,
        SampleListsNoControls,
        SampleListsNoFeatureCategories,
        SampleMissingDescription,
        SampleMissingPreviewImage,
        PreviewImageIncorrectSize,
        SampleMissingSampleName,
        SampleMissingVersionCreated,
        SampleMissingVersionUpdated,
        SampleOutputPathIncorrect ,
        SolutionContainsNonexistentProject,
        VBSampleSolutionNotFound,
        CSharpSampleSolutionNotFound,
        SampleContainsVBCode,
    }

}
