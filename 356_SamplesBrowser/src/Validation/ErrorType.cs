/*
 * Enumerates twenty internal error kinds for validating sample projects, assemblies, solutions,
 * folders and per-sample metadata.
 */
namespace SamplesBrowser.Validation
{
    internal enum ErrorType
    {
        /// <summary>
        /// Values run from zero in declaration order, so inserting or reordering members renumbers
        /// every later one.
        /// </summary>
        AssemblyFileForProjectNotFound,
        ProjectHasNoAssemblyFile,
        FailedToFindRootSamplesFolder,
        FailedToFindImportantSamplesFolder,
        SolutionContainsNonexistentProject,
        NoSampleSolutionFilesFound,
        SampleOutputPathIncorrect,
        CannotFindSampleAssemblyFile,
        CSharpSampleSolutionNotFound,
        VBSampleSolutionNotFound,
        SampleMissingDescription,
        SampleMissingSampleName,
        SampleMissingPreviewImage,
        PreviewImageIncorrectSize,
        SampleListsNoControls,
        SampleListsUndefinedControl,
        SampleListsNoFeatureCategories,
        SampleListsUndefinedFeatureCategory,
        SampleMissingVersionCreated,
        SampleMissingVersionUpdated,
    }
}
