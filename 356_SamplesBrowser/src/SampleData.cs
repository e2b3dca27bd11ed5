/*
 * Holds the list of samples as a lazily created singleton, loaded from SamplesList.xml next to the
 * executable through XmlSerializableObjectBase. When that load does not come from the file,
 * OnAfterCreateNew rebuilds the list by scanning sample projects under the root samples folder,
 * which is found through the registry or by walking up from the executable. Each derived view is
 * computed on first access and then cached: samples by name, showcase groups, featured samples and
 * the control/feature category tree. None of these views sees later changes to Samples. A
 * code-search index and a map from code file to samples are built once, after the list exists.
 */
using System;
using System.Collections.Generic;
using System.Windows.Forms;
using System.IO;
using System.Linq;
using Microsoft.Win32;
using SamplesBrowser.FeatureSampleData;
using SamplesBrowser.Validation;

namespace SamplesBrowser
{
    public class SampleData: XmlSerializableObjectBase<SampleData> 
    {
        #region Static members

        /// <summary>
        /// Backing field for Instance; stays null until the first access creates the object.
        /// </summary>
        private static SampleData instance;

        /// <summary>
        /// Subkey under HKEY_CLASSES_ROOT whose default value holds the SDK install folder; it
        /// changes with Globals.ShortVersion.
        /// </summary>
        private static readonly string DataRegistryKey = String.Format(@"Infragistics\NetAdvantage\Net\Full\CLR4x\Version{0}\SDKInstallDir", Globals.ShortVersion);

        #endregion // Static members

        #region Member Variables

        private Dictionary<string, List<SampleInfo>> showcaseSamplesByGroup;
        private List<SampleInfo> samples;
        private Dictionary<string, SampleInfo> samplesByName;
        private List<SampleInfo> featureSamples;
        private FeatureSampleControlCategoryData featureSampleControlCategoryData;
        private SampleFeatures featureSamplesFeatureCategories;
        private FeatureSamplesByCategory featureSamplesByCategory;
        private FeatureSamplesFilterCriteria featureSamplesFilterCriteria;
        private CodeSearch codeSearch;
        /// <summary>
        /// Maps a code file's full path to every featured sample that uses it. It is filled only by
        /// BuildCodeSearchIndices.
        /// </summary>
        private Dictionary<string, List<SampleInfo>> codeFilesToSamples;

        #endregion // Member Variables

        #region Properties

        #region Instance

        /// <summary>
        /// Gets the singleton instance
        /// </summary>
        /// 
        /// <remarks>
        /// <para>The first time this is accessed, the instance will be created and 
        /// will try to load the object's state from the saved settings file.
        /// </para>
        /// </remarks>
        public static SampleData Instance
        {
            // Creation runs CreateInstance, which may scan the samples folder, so the first access
            // can be slow. Later accesses return the same object.
            get
            {
                if (instance == null)
                    instance = CreateInstance();

                return instance;
            }
        }

        #endregion // Instance

        #region CodeFilesToSamples

        /// <summary>
        /// Contains sample info by codefle
        /// </summary>
        private Dictionary<string, List<SampleInfo>> CodeFilesToSamples
        {
            get
            {
                if (this.codeFilesToSamples == null)
                    this.codeFilesToSamples = new Dictionary<string, List<SampleInfo>>();

                return this.codeFilesToSamples;
            }
        } 

        #endregion // CodeFilesToSamples

        #region CodeSearch

        /// <summary>
        /// Gets an instance of the CodeSearch object
        /// </summary>
        internal CodeSearch CodeSearch
        {
            get
            {
                if (this.codeSearch == null)
                    this.codeSearch = new CodeSearch();
                return this.codeSearch;
            }
        }

        #endregion // CodeSearch

        #region FeatureSampleControlCategoryData

        private FeatureSampleControlCategoryData FeatureSampleControlCategoryData
        {
            get
            {
                if (this.featureSampleControlCategoryData == null)
                    this.featureSampleControlCategoryData = FeatureSampleControlCategoryData.CreateInstance();

                return this.featureSampleControlCategoryData;
            }
        }

        #endregion // FeatureSampleControlCategoryData

        #region FeatureSamples

        /// <summary>
        /// Featured samples are those whose Controls list is not null, sorted by DisplayText.
        /// Reading Controls and DisplayText loads each sample's embedded resources. Samples must be
        /// non-null on first access, and the cached list does not follow later changes.
        /// </summary>
        internal List<SampleInfo> FeatureSamples
        {
            get
            {
                if (featureSamples == null)
                {
                    var orderedFeatureSamples = from sample in Samples
                                                where sample.Controls != null
                                                orderby sample.DisplayText
                                                select sample;

                    featureSamples = orderedFeatureSamples.ToList();
                }

                return featureSamples;
            }
        }

        #endregion // FeatureSamples

        #region FeatureSamplesByCategory

        /// <summary>
        /// Returns the samples grouped by their featured control and feature categories.
        /// </summary>
        public FeatureSamplesByCategory FeatureSamplesByCategory
        {
            get
            {
                if (this.featureSamplesByCategory == null)
                    this.featureSamplesByCategory = this.BuildFeatureSamplesByCategory();

                return this.featureSamplesByCategory;
            }
        }

        #endregion // FeatureSamplesByCategory

        #region FeatureSamplesFeatureCategories

        /// <summary>
        /// Returns the feature category items that have samples.
        /// </summary>
        public SampleFeatures FeatureSamplesFeatureCategories
        {
            // Building the category tree is the only step that fills
            // featureSamplesFeatureCategories. This getter therefore rebuilds the tree and stores
            // it in featureSamplesByCategory, replacing any tree built earlier.
            get
            {
                if (this.featureSamplesFeatureCategories == null)
                {
                    this.featureSamplesByCategory = this.BuildFeatureSamplesByCategory();
                }
                    

                return this.featureSamplesFeatureCategories;
            }
        }

        #endregion // FeatureSamplesFeatureCategories

        #region FeatureSamplesFilterCriteria

        public FeatureSamplesFilterCriteria FeatureSamplesFilterCriteria
        {
            get
            {
                if (this.featureSamplesFilterCriteria == null)
                    this.featureSamplesFilterCriteria = new FeatureSamplesFilterCriteria();
                return this.featureSamplesFilterCriteria;
            }
        }

        #endregion // FeatureSamplesFilterCriteria

        #region LegacyFeatureBrowserExecutableName

        /// <summary>
        /// Looks for the legacy browser in bin, then bin\release, and returns the first path that
        /// exists. Otherwise it returns the bin\debug path without checking that it exists.
        /// </summary>
        internal static string LegacyFeatureBrowserExecutableName
        {
            get
            {
                string legacyFeatureBrowserFolder = Utilities.CombinePath(RootSamplesFolder, @"Legacy\FeatureBrowser\FeatureBrowser\bin");
                string legacyFeatureBrowserFileName = "Infragistics.Guidance.WinForms.FeatureBrowser.exe";
                string legacyFeatureBrowserExecutableName = Utilities.CombinePath(legacyFeatureBrowserFolder, legacyFeatureBrowserFileName);

                if (File.Exists(legacyFeatureBrowserExecutableName))
                    return legacyFeatureBrowserExecutableName;

                legacyFeatureBrowserExecutableName = Utilities.CombinePath(Utilities.CombinePath(legacyFeatureBrowserFolder, "release"), legacyFeatureBrowserFileName);

                if (File.Exists(legacyFeatureBrowserExecutableName))
                    return legacyFeatureBrowserExecutableName;

                legacyFeatureBrowserExecutableName = Utilities.CombinePath(Utilities.CombinePath(legacyFeatureBrowserFolder, "debug"), legacyFeatureBrowserFileName);

                return legacyFeatureBrowserExecutableName;
            }
        }

        #endregion // LegacyFeatureBrowserExecutableName

        #region RootSamplesFolder

        /// <summary>
        /// Nothing is cached, so each access reads the registry again and may log the failure
        /// again. The result is null when neither the registry nor the folder walk gives a path.
        /// </summary>
        internal static string RootSamplesFolder
        {
            get
            {
                RegistryKey key = Microsoft.Win32.Registry.ClassesRoot.OpenSubKey(DataRegistryKey);

                string path = null;
                if (key != null)
                {
                    // The default (unnamed) value of the key holds the install folder.
                    path = key.GetValue(null) as string;
                    key.Close();

                    if (!string.IsNullOrEmpty(path))
                    {
                        // Appends the version folder. If ShortVersion were "15.2", the suffix
                        // would be "2015.2\Windows Forms\Samples".
                        string folderFormat = string.Format(@"20{0}\Windows Forms\Samples", Globals.ShortVersion);
                        path = Utilities.CombinePath(path, folderFormat);
                    }
                }

                // When the code is built from VS, and not in install, it does not exist in the registry
                // so we need to query the file system.
                if (path == null)
                {
                    // The fallback runs only when path is still null, that is when the key is
                    // missing or its default value is not a string. It climbs parent directories
                    // until one is named exactly "Samples"; the name comparison is case-sensitive.
                    var dir = new DirectoryInfo(Utilities.GetSamplesBrowserExecutableFolder());

                    while (dir != null && dir.Name != @"Samples")
                        dir = dir.Parent;

                    if (dir != null)
                        path = dir.FullName;
                }

                // The registry key and the executable folder are passed on so that the logged
                // error shows both places that were searched.
                if (path == null)
                    ValidationManager.LogFailedToFindRootSamplesFolderError(DataRegistryKey, Utilities.GetSamplesBrowserExecutableFolder());

                return path;
            }
        }

        #endregion // RootSamplesFolder

        #region Samples

        public List<SampleInfo> Samples
        {
            get { return this.samples; }
            set { this.samples = value; }
        }

        #endregion // Samples

        #region SamplesByName

        /// <summary>
        /// Built once from Samples. If two samples share a name, the later one in the list replaces
        /// the earlier one.
        /// </summary>
        private Dictionary<string, SampleInfo> SamplesByName
        {
            get
            {
                if (this.samplesByName == null)
                {
                    this.samplesByName = new Dictionary<string, SampleInfo>();

                    foreach (var sample in this.Samples)
                        this.samplesByName[sample.Name] = sample;
                }

                return this.samplesByName;
            }
        }

        #endregion // SamplesByName

        #region ShowcaseSamplesByGroup

        internal Dictionary<string, List<SampleInfo>> ShowcaseSamplesByGroup
        {
            get
            {
                if (this.showcaseSamplesByGroup == null)
                {
                    // Ordering by SortOrder and then DisplayText before grouping keeps that order
                    // inside each group, because grouping keeps the source order. Groups are keyed
                    // by ShowcaseCategory in the order each category is first met.
                    var query = from sample in Samples
                                where sample.ShowcaseCategory != null
                                orderby sample.SortOrder, sample.DisplayText
                                group sample by sample.ShowcaseCategory into g
                                select g;

                    showcaseSamplesByGroup = query.ToDictionary(g => g.Key, g => g.ToList());
                }

                return showcaseSamplesByGroup;
            }
        }

        #endregion // ShowcaseSamplesByGroup

        #endregion // Properties

        #region Methods

        #region AddCodeFileToDictionary

        /// <summary>
        /// A code file shared by several samples gets one entry, keyed by FileInfo.FullName, whose
        /// list holds every such sample.
        /// </summary>
        private void AddCodeFileToDictionary(FileInfo codeFile, SampleInfo sample)
        {
            List<SampleInfo> samples;
            if (!this.CodeFilesToSamples.TryGetValue(codeFile.FullName, out samples))
            {
                samples = new List<SampleInfo>();
                this.CodeFilesToSamples[codeFile.FullName] = samples;
            }

            samples.Add(sample);
        } 

        #endregion // AddCodeFileToDictionary

        #region BuildCodeSearchIndices

        /// <summary>
        /// Only featured samples are indexed and mapped, so code files of samples that are only
        /// showcased are not found by GetSamplesFromCodeFileName.
        /// </summary>
        private void BuildCodeSearchIndices()
        {
            this.CodeSearch.IndexSampleCode(this.FeatureSamples);

            foreach (var sample in this.FeatureSamples)
            {
                foreach (var codeFile in sample.CodeFilesAll)
                    this.AddCodeFileToDictionary(codeFile, sample);
            }
        }

        #endregion // BuildCodeSearchIndices

        #region BuildFeatureSamplesByCategory

        /// <summary>
        /// Builds a tree of category, then control, then feature, then samples. While doing so it
        /// also fills featureSamplesFeatureCategories with one entry per distinct feature name. A
        /// What's New category is put in front of the sorted categories.
        /// </summary>
        private FeatureSamplesByCategory BuildFeatureSamplesByCategory()
        {
            FeatureSamplesByCategory categories = new FeatureSamplesByCategory();
            this.featureSamplesFeatureCategories = new SampleFeatures();

            var featureSamples = this.FeatureSamples;
            var controlCategoryData = this.FeatureSampleControlCategoryData;

            // Collects samples whose VersionCreated or VersionUpdated equals the current short
            // version. A sample with neither set never matches.
            var whatsNewCategory = new SampleControlCategory("WhatsNew");
            var currentVersion = Globals.ShortVersion;
            foreach (var sample in featureSamples)
            {
                if (String.Compare(sample.VersionCreated, currentVersion) == 0
                    || String.Compare(sample.VersionUpdated, currentVersion) == 0)
                {
                    whatsNewCategory.WhatsNewSamples.Add(sample);
                }

                // A sample that lists several controls appears under each control that
                // GetControlInfo resolves.
                foreach (string sampleControlName in sample.Controls)
                {
                    // get the control info
                    ControlInfo controlInfo = controlCategoryData.GetControlInfo(sampleControlName);

                    // the control info maybe null if it control name in the sample resource is not valid
                    // or if the control belongs in a category that has been marked as excluded
                    if (controlInfo == null)
                        continue;

                    // categories
                    SampleControlCategory category;
                    // Categories and controls are created the first time their name is met, so
                    // repeated names across samples share one node.
                    string categoryName = controlInfo.Category;
                    if (!categories.TryGetValue(categoryName, out category))
                    {
                        category = new SampleControlCategory(categoryName);
                        categories.Add(category);
                    }

                    // control
                    SampleControl control;
                    string controlName = controlInfo.Name;
                    if (!category.SampleControls.FullList.TryGetValue(controlName, out control))
                    {
                        control = new SampleControl(controlName);
                        category.SampleControls.Add(control);
                    }

                    // features
                    foreach (string featureCategoryName in sample.FeatureCategories)
                    {
                        SampleFeature feature;
                        // A feature node is local to its control. The global feature list gets a
                        // separate SampleFeature instance, added only for a name it does not yet
                        // hold.
                        if (!control.SampleFeatures.FullList.TryGetValue(featureCategoryName, out feature))
                        {
                            feature = new SampleFeature(featureCategoryName);
                            control.SampleFeatures.Add(feature);

                            // add to the list of all features
                            if ( this.featureSamplesFeatureCategories.Exists(featureCategoryName) == false )
                                this.featureSamplesFeatureCategories.Add(new SampleFeature(featureCategoryName));
                        }

						// samples
						feature.Samples.Add(sample);
                        // The list is sorted again after every add, so it stays sorted at each
                        // step.
                        feature.Samples.Sort();
                    }
                }
            }

			// The filter criteria are applied to the sorted categories. What's New is inserted
			// afterwards, at index 0, so it stays first and is added even when it has no samples.
			this.featureSamplesFeatureCategories.Sort();
			categories.Sort();

            categories.SetFilterCriteria(this.FeatureSamplesFilterCriteria);

            // update What's New category
            categories.Insert(0, whatsNewCategory);

            return categories;
        }

        #endregion // BuildFeatureSamplesByCategory

        #region BuildSamplesList

        /// <summary>
        /// With no root samples folder, samples stays null and OnAfterCreateNew skips building the
        /// index. Otherwise a C# project and a VB project that give the same sample name are merged
        /// into one SampleInfo.
        /// </summary>
        private void BuildSamplesList()
        {
            string rootSamplesFolder = SampleData.RootSamplesFolder;
            if ( rootSamplesFolder == null )
                return;

            Dictionary<string, SampleInfo> sampleByName = new Dictionary<string, SampleInfo>();

            // Projects whose GetSampleName returns null are skipped.
            foreach (ProjectInfo project_item in Utilities.GetSampleProjects(rootSamplesFolder))
            {
                string sampleName = project_item.GetSampleName();
                if (sampleName == null)
                    continue;

                // alreadyBeenProcessed is true only when an earlier project with this name was
                // kept; the new project's data is then added to that SampleInfo.
                bool alreadyBeenProcessed;
                SampleInfo sample;

                // check if we've already encountered a file with the sample name
                alreadyBeenProcessed = sampleByName.TryGetValue(sampleName, out sample);
                if (alreadyBeenProcessed == false)
                    sample = new SampleInfo();

                // The assembly path must be set before ShowcaseCategory or Controls are read
                // below, because those properties load their values from that assembly's
                // resources. Projects with any other extension add only a name lookup.
                switch (project_item.ProjectFile.Extension)
                {
                    case ".csproj":
                        sample.SolutionFileNameCS = project_item.SolutionFile.FullName;
                        sample.AssemblyFileName = project_item.AssemblyFile.FullName;
                        sample.CodeFilesCS.AddRange(project_item.CodeFiles);
                        break;
                    case ".vbproj":
                        sample.SolutionFileNameVB = project_item.SolutionFile.FullName;
                        sample.CodeFilesVB.AddRange(project_item.CodeFiles);
                        // The C# project's assembly is preferred. The VB project supplies the
                        // assembly only when no C# project for this name was seen first.
                        if (sample.AssemblyFileName == null)
                            sample.AssemblyFileName = project_item.AssemblyFile.FullName;
                        break;
                }

                // A sample whose assembly is missing or unreadable has neither value and is
                // dropped. It is not remembered, so a later project with the same name starts a
                // fresh SampleInfo.
                if (alreadyBeenProcessed == false)
                {
                    // Only keep samples that are showcased or that feature a control
                    if (sample.ShowcaseCategory != null || sample.Controls != null)
                    {
                        sampleByName.Add(sampleName, sample);
                    }
                }
            }

            // The order of the resulting list follows the dictionary's enumeration, not any sort.
            this.samples = new List<SampleInfo>(sampleByName.Values);
        }

        #endregion // BuildSamplesList

        #region GetControlInfo

        public ControlInfo GetControlInfo(string controlName)
        {
            return this.FeatureSampleControlCategoryData.GetControlInfo(controlName);
        }

        #endregion // GetControlInfo

        #region GetFileName

        /// <summary>
        /// The saved list lives next to the running executable, not under the samples folder.
        /// </summary>
        private static string GetFileName()
        {
            return Utilities.CombinePath(Path.GetDirectoryName(Application.ExecutablePath), "SamplesList.xml");
        }

        #endregion // GetFileName

        #region CreateInstance

        /// <summary>
        /// Loading and the OnAfterCreateNew callback are handled by the generic base class.
        /// </summary>
        private static SampleData CreateInstance()
        {
            return XmlSerializableObjectBase<SampleData>.CreateInstance(SampleData.GetFileName());
        }

        #endregion // CreateInstance

        #region GetSampleByName

        /// <summary>
        /// The argument is cast to string, so any other non-null type throws InvalidCastException.
        /// </summary>
        public SampleInfo GetSampleByName(object name)
        {
            return GetSampleByName((string)name);
        }


        /// <summary>
        /// Returns null for an unknown name. A null name makes the dictionary lookup throw.
        /// </summary>
        public SampleInfo GetSampleByName(string name)
        {
            SampleInfo sampleInfo;
            if (this.SamplesByName.TryGetValue(name, out sampleInfo))
                return sampleInfo;

            return null;
        }

        #endregion // GetSampleByName

        #region GetSamplesFromCodeFileName

        /// <summary>
        /// Expects a full path matching FileInfo.FullName. The list returned is the stored one, not
        /// a copy, and null is returned for an unknown file.
        /// </summary>
        public List<SampleInfo> GetSamplesFromCodeFileName(string fileName)
        {
            List<SampleInfo> samples;
            if (this.CodeFilesToSamples.TryGetValue(fileName, out samples))
                return samples;

            return null;
        } 

        #endregion // GetSamplesFromCodeFileName

        #region OnAfterCreateNew

        /// <summary>
        /// When the object was not loaded from the file, the samples list is rebuilt by scanning
        /// disk; a loaded object keeps its deserialized Samples. The code-search index is built in
        /// either case, but only when a list exists.
        /// </summary>
        public override void OnAfterCreateNew(bool loadedFromFile)
        {
            base.OnAfterCreateNew(loadedFromFile);

            if (loadedFromFile == false)
            {
                this.BuildSamplesList();
            }

            if (this.samples != null)
                this.BuildCodeSearchIndices();
        }

        #endregion // OnAfterCreateNew

        #endregion // Methods
    }
}
