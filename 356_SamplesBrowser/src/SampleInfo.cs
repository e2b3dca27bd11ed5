/*
 * Describes one sample. It stores the paths of its assembly and of its C# and VB solutions
 * relative to the root samples folder, and resolves them back to full paths on demand. Name,
 * description, controls, feature categories, versions, sort order, display text and preview images
 * come from ".SamplesBrowser." resources embedded in the sample's built assembly. Mono.Cecil reads
 * these without loading the assembly into the process, plus any satellite assemblies for the
 * current UI culture. Every property that depends on those resources calls VerifyResourcesLoaded
 * first, so the assembly is read on first use. The launch and open methods first check that the
 * resolved file exists.
 */
using System;
using System.Collections.Generic;
using System.IO;
using System.Collections;
using System.Linq;
using System.Threading;
using Mono.Cecil;
using System.Diagnostics;
using System.Drawing;
using System.Windows.Forms;
using System.Resources;
using System.Globalization;
namespace SamplesBrowser
{
    public class SampleInfo: FeatureSampleData.INamedItem
    {
        #region Member Variables

        /// <summary>
        /// Cached full paths. Each is computed once on first use and is not recomputed when the
        /// matching relative path changes later.
        /// </summary>
        private string assemblyFileNameResolved;
        private string solutionFileNameVBResolved;
        private string solutionFileNameCSResolved;

        private string name;
        private string description;

		private string assemblyFileName;
        private string solutionFileNameVB;
        private string solutionFileNameCS;
        private string showCaseCategory;

        private bool hasLoadedResources;

        /// <summary>
        /// Main assembly read by Mono.Cecil. It stays null while the file is missing or unreadable.
        /// </summary>
        private AssemblyDefinition assemblyDefinition;

        private Dictionary<PreviewImageSize, Image> previewImages;

        /// <summary>
        /// The main assembly first, then the satellite assemblies. Later entries override earlier
        /// ones when resources are read.
        /// </summary>
        private List<AssemblyDefinition> assemblyDefinitions;

        private List<string> controls;
        private List<string> featureCategories;

        private List<FileInfo> codeFilesVB;
        private List<FileInfo> codeFilesCS;
        private List<FileInfo> codeFilesAll;

        private string versionCreated;
        private string versionUpdated;

        private string displayText;

        #endregion // Member Variables

        #region Constructor

        public SampleInfo()
        {
        }

        #endregion // Constructor

        #region Properties

        #region AssemblyDefinition

        private AssemblyDefinition AssemblyDefinition
        {
            get
            {
                // A failed read leaves the field null. The read is therefore tried again on the
                // next access while the file exists.
                if (this.assemblyDefinition == null && this.CanLaunchSampleExe)
                {
					try
					{
						this.assemblyDefinition = AssemblyDefinition.ReadAssembly( this.AssemblyFileNameResolved );
					}
					catch
					{
						// This should come up when the user previews the samples
					}
                }

                return this.assemblyDefinition;
            }
        }

        #endregion // AssemblyDefinition

        #region AssemblyDefinitions

        private List<AssemblyDefinition> AssemblyDefinitions
        {
            get
            {
                if (this.assemblyDefinitions == null)
                {
                    // Each satellite found is inserted at index 1 while the walk goes from the UI
                    // culture to its parents. This leaves the most specific culture last. For
                    // de-DE the order ends as main, then de, then de-DE, so de-DE values win in
                    // VerifyResourcesLoaded.
                    this.assemblyDefinitions = new List<AssemblyDefinition>();

                    this.assemblyDefinitions.Add(this.AssemblyDefinition);

                    // Insert the satellite assembly for the current UI culture if it exists.
                    CultureInfo currentUICulture = Thread.CurrentThread.CurrentUICulture;
                    while (currentUICulture != null)
                    {
                        string satelliteAssemblyName = Utilities.GetSatelliteAssemblyName(currentUICulture, this.AssemblyFileNameResolved);

                        if (File.Exists(satelliteAssemblyName))
                        {
                            var satelliteAssemblyDefinition = AssemblyDefinition.ReadAssembly(satelliteAssemblyName);
                            this.assemblyDefinitions.Insert(1, satelliteAssemblyDefinition);
                        }

                        // The invariant culture is its own parent, which ends the walk.
                        if (currentUICulture == currentUICulture.Parent)
                            currentUICulture = null;
                        else
                            currentUICulture = currentUICulture.Parent;
                    }
                }

                return this.assemblyDefinitions;
            }
        }

        #endregion // AssemblyDefinitions

        #region AssemblyFileNameResolved

        internal string AssemblyFileNameResolved
        {
            get
            {
                if (assemblyFileNameResolved == null)
                {
                    assemblyFileNameResolved = GetResolvedFileName(this.AssemblyFileName);
                }

                return assemblyFileNameResolved;
            }
        }

        #endregion // AssemblyFileNameResolved

        #region CodeFilesAll

        internal List<FileInfo> CodeFilesAll
        {
            get
            {
                // A snapshot of the C# files followed by the VB files, taken on first access.
                // Files added to either list afterwards are not included.
                if (this.codeFilesAll == null)
                {
                    this.codeFilesAll = new List<FileInfo>();
                    this.codeFilesAll.AddRange(this.CodeFilesCS);
                    this.codeFilesAll.AddRange(this.CodeFilesVB);
                }

                return this.codeFilesAll;
            }
        } 

        #endregion // CodeFilesAll

        #region CodeFilesCS

        internal List<FileInfo> CodeFilesCS
        {
            get
            {
                if (codeFilesCS == null)
                {
                    codeFilesCS = new List<FileInfo>();
                }

                return codeFilesCS;
            }
        }

        #endregion // CodeFilesCS

        #region CodeFilesVB

        internal List<FileInfo> CodeFilesVB
        {
            get
            {
                if (this.codeFilesVB == null)
                {
                    this.codeFilesVB = new List<FileInfo>();
                }

                return this.codeFilesVB;
            }
        }

        #endregion // CodeFilesVB

        #region Controls

        /// <summary>
        /// Null when the resources give no "controls" entry or when the assembly cannot be read.
        /// SampleData treats a null value as a sample that features no control.
        /// </summary>
        internal List<string> Controls
        {
            get
            {
                this.VerifyResourcesLoaded();
                return this.controls;
            }
        }
        #endregion // Controls

        #region Description

        internal string Description
        {
            get
            {
                this.VerifyResourcesLoaded();
                return this.description;
            }
        }
        #endregion // Description

        #region FeatureCategories

        internal List<string> FeatureCategories
        {
            get
            {
                this.VerifyResourcesLoaded();
                return this.featureCategories;
            }
        }
        #endregion // FeatureCategories

        #region VersionCreated
        
        public string VersionCreated
        {
            get
            {
                this.VerifyResourcesLoaded();
                return this.versionCreated;
            }
        } 
        #endregion // VersionCreated

        #region VersionUpdated
        
        public string VersionUpdated
        {
            get
            {
                this.VerifyResourcesLoaded();
                return this.versionUpdated;
            }
        } 
        #endregion // VersionUpdated

        #region PreviewImages

        private Dictionary<PreviewImageSize, Image> PreviewImages
        {
            get
            {
                // The initial capacity of 8 is meant to cover the expected number of preview
                // sizes, so the dictionary does not need to grow.
                if (this.previewImages == null)
                    this.previewImages = new Dictionary<PreviewImageSize, Image>(8); // preventing further resizings by initilizing size to expected value

                return this.previewImages;
            }
        }

        #endregion // PreviewImages

        #region SolutionFileNameVBResolved

        internal string SolutionFileNameVBResolved
        {
            get
            {
                if (solutionFileNameVBResolved == null)
                {
                    solutionFileNameVBResolved = GetResolvedFileName(this.SolutionFileNameVB);
                }

                return solutionFileNameVBResolved;
            }
        }

        #endregion // SolutionFileNameVBResolved

        #region SolutionFileNameCSResolved

        internal string SolutionFileNameCSResolved
        {
            get
            {
                if (this.solutionFileNameCSResolved == null)
                {
                    this.solutionFileNameCSResolved = this.GetResolvedFileName(this.SolutionFileNameCS);
                }

                return this.solutionFileNameCSResolved;
            }
        }

        #endregion // SolutionFileNameCSResolved

        #region SortOrder

        /// <summary>
        /// Default used when the resources give no sortorder value or one that cannot be parsed.
        /// </summary>
        private int sortOrder = 10;
        internal int SortOrder
        {
            get
            {
                this.VerifyResourcesLoaded();
                return this.sortOrder;
            }
        }
        #endregion // SortOrder



        #region AssemblyFileName

        public string AssemblyFileName
        {
            get { return this.assemblyFileName; }

            set
            {
                // The comparison uses the raw incoming value, before it is made relative.
                if (this.assemblyFileName == value)
                    return;

                // A full path under the root samples folder is stored relative to that folder, so
                // the stored value can be resolved against the root again later.
                value = GetFileNameRelativeToRootSamplesFolder(value);
                this.assemblyFileName = value;
            }
        }

        #endregion // AssemblyFileName

        #region DisplayText

        /// <summary>
        /// Gets the text to display for the sample
        /// </summary>
        public string DisplayText
        {
            // Falls back to Name when the resources give no display text or an empty one. The
            // result can be null when neither is available.
            get
            {
                this.VerifyResourcesLoaded();

                if (this.displayText != null && this.displayText.Length > 0)
                    return this.displayText;

                return this.Name;
            }
        }

        #endregion // DisplayText

        #region Name

        public string Name
        {
            get
            {
                this.VerifyResourcesLoaded();
                return this.name;
            }
        }

        #endregion // Name

        #region SolutionFileNameVB

        public string SolutionFileNameVB
        {
            get
            {
                return this.solutionFileNameVB;
            }
            set
            {
                if (this.solutionFileNameVB == value)
                    return;

                value = GetFileNameRelativeToRootSamplesFolder(value);
                this.solutionFileNameVB = value;
            }
        }

        #endregion // SolutionFileNameVB

        #region SolutionFileNameCS

		public string SolutionFileNameCS
        {
            get { return this.solutionFileNameCS; }

            set
            {
                if (this.solutionFileNameCS == value)
                    return;

                value = GetFileNameRelativeToRootSamplesFolder(value);
                this.solutionFileNameCS = value;
            }
        }

		#endregion // SolutionFileNameCS

		#region ShowcaseCategory

		internal string ShowcaseCategory
        {
            get
            {
                this.VerifyResourcesLoaded();
                return this.showCaseCategory;
            }
        }
        #endregion // ShowcaseCategory



        
        /// <summary>
        /// Each call checks the disk, so the result follows the file appearing or disappearing. The
        /// path itself is resolved only once.
        /// </summary>
        public bool CanLaunchSampleExe
        {
            get
            {
                    
                return File.Exists(this.AssemblyFileNameResolved);
            }
        }

        public bool CanOpenCSSample
        {
            get
            {
                return File.Exists(this.SolutionFileNameCSResolved);
            }
        }

        public bool CanOpenVBSample
        {
            get
            {
                return File.Exists(this.SolutionFileNameVBResolved);
            }
        }

        #endregion // Properties

        #region Methods



        #region GetCleanCategoryList

        /// <summary>
        /// Splits a comma-separated resource value into distinct, trimmed entries, and returns null
        /// for blank input. For example, "Grid, Chart,,Grid" gives "Grid" and "Chart". The list is
        /// built from a HashSet, whose enumeration order is not specified.
        /// </summary>
        private static List<string> GetCleanCategoryList(string catagoriesResourceString)
        {
            catagoriesResourceString = catagoriesResourceString.Trim();

            if (String.IsNullOrEmpty(catagoriesResourceString))
                return null;

            // Entries are trimmed before duplicates are removed, so "A, A" yields one entry.
            var hashedControls = new HashSet<string>(catagoriesResourceString.Split(SPLIT_CHARS, StringSplitOptions.RemoveEmptyEntries).Select(s => s.Trim()));
            var list = new List<string>( hashedControls );
            return list;
        }

        private static char[] SPLIT_CHARS = { ',' };

        #endregion // GetCleanCategoryList

        #region GetFileNameRelativeToRootSamplesFolder
        /// <summary>
        /// Leaves the name unchanged when it is null or relative, when no root folder is found, or
        /// when it lies outside the root. For example, with root "C:\S" the name "C:\S\A\a.sln"
        /// becomes "A\a.sln". The prefix comparison is case-sensitive.
        /// </summary>
        private static string GetFileNameRelativeToRootSamplesFolder(string fileName)
        {
            if (!Path.IsPathRooted(fileName))
                return fileName;

            string rootPath = SampleData.RootSamplesFolder;
            if (rootPath == null)
                return fileName;

            // The valid path and file name must contain the location of the Samples folder
            // it must end in backslash so the relative file name won't start with one
            if (!rootPath.EndsWith("\\"))
                rootPath += "\\";

            if (!fileName.StartsWith(rootPath))
                return fileName;

            int rootFolderIndex = rootPath.Length;
            return fileName.Substring(rootFolderIndex);
        } 
        #endregion // GetFileNameRelativeToRootSamplesFolder



        #region GetPreviewImage

        internal Image GetPreviewImage(PreviewImageSize previewImageSize)
        {
            this.VerifyResourcesLoaded();
            Image image;
            if (!this.PreviewImages.TryGetValue(previewImageSize, out image))
                return null;
            return image;
        }

        #endregion // GetPreviewImage

        #region GetResolvedFileName

        /// <summary>
        /// Without a root samples folder, the name is combined with the executable's folder
        /// instead. With a root, an empty name resolves to an empty string, and File.Exists then
        /// reports false for it.
        /// </summary>
        private string GetResolvedFileName(string relativeFileName)
        {
            string rootFolder = SampleData.RootSamplesFolder;
            if (String.IsNullOrEmpty(rootFolder))
            {
                // the only time we would be here is the sample data has not been created and the basic
                // values for it are being set by the constructor, so resolve against the executable's folder
                return Utilities.CombinePath(Path.GetDirectoryName(Application.ExecutablePath), relativeFileName);
            }

            if (string.IsNullOrEmpty(relativeFileName))
                return string.Empty;

            return Utilities.CombinePath(rootFolder, relativeFileName);
        }

        #endregion // GetResolvedFileName

        #region LaunchFile

        /// <summary>
        /// The working directory is set to the folder of the launched file, so the process starts
        /// from that folder.
        /// </summary>
        private Process LaunchFile(string fileName)
        {
            return Process.Start(new ProcessStartInfo(fileName) { WorkingDirectory = Path.GetDirectoryName(fileName) });
        }

        #endregion // LaunchFile

        #region VerifyResourcesLoaded

        /// <summary>
        /// Reads the embedded resources once and sets hasLoadedResources only after a full pass. A
        /// missing or unreadable assembly returns early without setting the flag, so every later
        /// property read tries again. Until then, each dependent property returns its field's
        /// current value, mostly null.
        /// </summary>
        private void VerifyResourcesLoaded()
        {
            // Return if we already loaded the resources
            if (this.hasLoadedResources)
                return;

            // Return if the sample exe doesn't exist
            if (!this.CanLaunchSampleExe)
                return;

            // Return if the sample exe could not be read as an assembly
            if (this.AssemblyDefinition == null)
                return;

            // Look at each resource in the assemblies so we can load the sample info
            foreach (AssemblyDefinition assemblyDefinition in this.AssemblyDefinitions)
            {
                // Only resources whose name contains ".SamplesBrowser." are read, and only
                // embedded ones. Any other resource in the assembly is ignored.
                foreach (Mono.Cecil.Resource resource in assemblyDefinition.MainModule.Resources)
                {
                    string resourceName = resource.Name;

                    // Only process the sample's SamplesBrowser resources.
                    if (resourceName.Contains(".SamplesBrowser."))
                    {
                        EmbeddedResource embeddedResource = resource as EmbeddedResource;
                        if (embeddedResource != null)
                        {
                            // Read the embedded resource data into a key/value collection
                            using (IResourceReader reader = new ResourceReader(embeddedResource.GetResourceStream()))
                            {
                                foreach (DictionaryEntry de in reader)
                                {
                                    string key = de.Key.ToString();
                                    // Known keys are matched without regard to case. A key seen
                                    // again, for example in a later satellite assembly, overwrites
                                    // the earlier value.
                                    switch (key.ToLower())
                                    {
                                        case "showcasecategory":
                                            this.showCaseCategory = de.Value.ToString();
                                            break;

                                        case "samplename":
                                            this.name = de.Value.ToString();
                                            break;

                                        case "sampledescription":
                                            this.description = de.Value.ToString();
                                            break;

                                        case "controls":
                                            this.controls = GetCleanCategoryList(de.Value.ToString());
                                            break;

                                        case "featurecategories":
                                            this.featureCategories = GetCleanCategoryList(de.Value.ToString());
                                            break;

                                        case "versioncreated":
                                            this.versionCreated = de.Value.ToString();
                                            break;

                                        case "versionupdated":
                                            this.versionUpdated = de.Value.ToString();
                                            break;

                                        case "sortorder":
                                            // An unparsable value keeps the default of 10.
                                            int parsedSortOrder;
                                            if (int.TryParse(de.Value.ToString(), out parsedSortOrder))
                                                this.sortOrder = parsedSortOrder;
                                            break;

                                        case "displaytext":
                                            this.displayText = de.Value.ToString();
                                            break;

                                        default:
                                            PreviewImageSize previewImageSize;
                                            // Any other key is treated as an image only when it
                                            // parses as a PreviewImageSize name. This parse does
                                            // not ignore case and uses the original key, not the
                                            // lowercased one; unmatched keys are ignored.
                                            if (Enum.TryParse<PreviewImageSize>(key, out previewImageSize))
                                            {
                                                // The value is cast directly, so a resource with a
                                                // matching key that is not an Image throws
                                                // InvalidCastException.
                                                System.Drawing.Image image =
                                                    (System.Drawing.Image)de.Value;

                                                this.PreviewImages[previewImageSize] = image;
                                            }
                                            break;
                                    }

                                }
                            }
                        }
                    }
                }
            }

            // Track that we loaded the resources
            this.hasLoadedResources = true;
        }

        #endregion // VerifyResourcesLoaded

        #region LaunchSampleExe

        /// <summary>
        /// Returns the started process, or null when the resolved assembly does not exist.
        /// </summary>
        public Process LaunchSampleExe()
        {
            if (this.CanLaunchSampleExe)
            {
                return LaunchFile(this.AssemblyFileNameResolved);
            }

            return null;
        }

        #endregion // LaunchSampleExe

        #region OpenCSSolution

        public void OpenCSSolution()
        {
            if (this.CanOpenCSSample)
            {
                string solutionFileName = this.SolutionFileNameCSResolved;
                LaunchFile(solutionFileName);
            }
        }

        #endregion // OpenCSSolution

        #region OpenVBSolution

        public void OpenVBSolution()
        {
            if (this.CanOpenVBSample)
            {
                string solutionFileName = this.SolutionFileNameVBResolved;
                LaunchFile(solutionFileName);
            }
        }

        #endregion // OpenVBSolution

        #region ToString

        /// <summary>
        /// Reading DisplayText loads the sample's resources if they have not been loaded yet.
        /// </summary>
        public override string ToString()
        {
			return this.DisplayText;
        }

        #endregion // ToString

        #endregion // Methods
    }
}
