/*
 * Shared static helpers for a samples browser: finding MSBuild through the registry and rebuilding
 * solutions, reading solution files into project lists, loading embedded PNG images, mapping tile
 * and preview sizes and category colors to fixed values, and reading and writing objects as XML.
 * GetSampleProjects drives the main path. It finds .sln files, calls GetProjects on each, wraps
 * every project in a ProjectInfo, optionally builds through BuildSolutionIfNeeded, and keeps only
 * existing .exe outputs, sorted by path. The MSBuild path, its failure flag, the image cache and
 * the resolution scale array are static and fill lazily on first use. XmlSerializableObjectBase
 * pairs LoadObject and SaveObject with a remembered file name, so a subclass can be created from a
 * file and saved back to it.
 */
using Infragistics.Win.UltraWinLiveTileView;
using Microsoft.Win32;
using System;
using System.Collections.Generic;
using System.Diagnostics;
using System.Drawing;
using System.Globalization;
using System.IO;
using System.Runtime.Serialization;
using System.Runtime.Serialization.Formatters.Binary;
using System.Windows.Forms;
using System.Xml.Serialization;

namespace SamplesBrowser
{
    /// <summary>
    /// Static and non-generic, which the Sort extension method at the end requires.
    /// </summary>
    internal static class Utilities
    {
        #region Private Members

        /// <summary>
        /// Stays null until ResolutionScales is first read, then holds the enum values for the life
        /// of the process.
        /// </summary>
        private static ResolutionScale[] resolutionScales;
        /// <summary>
        /// Keyed by the short resource name passed to GetImageResource, not the full manifest name.
        /// Entries are never removed, so every caller gets the same Image instance for a name.
        /// </summary>
        private static Dictionary<string, Image> cachedImages;

        /// <summary>
        /// Once set, MSBuildToolFileName returns null at once without touching the registry again.
        /// Nothing resets it, so an MSBuild installed later is not seen until restart.
        /// </summary>
        private static bool failedToFindMSBuildTool;
        /// <summary>
        /// Holds the full path only after the registry value and the file on disk have both checked
        /// out.
        /// </summary>
        private static string msBuildToolFileName;

        #endregion Private Members

        #region Public Properties

        /// <summary>
        /// Returns null when MSBuild cannot be found. Otherwise it reads MSBuildToolsPath from the
        /// HKLM ToolsVersions\4.0 key, appends msbuild.exe and confirms the file exists. Success
        /// and failure are both cached.
        /// </summary>
        public static string MSBuildToolFileName
        {
            get
            {
                if (failedToFindMSBuildTool)
                    return null;

                if (msBuildToolFileName == null)
                {
                    RegistryKey registryKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(@"SOFTWARE\Microsoft\MSBuild\ToolsVersions\4.0");

                    // A null key means that tools version is not registered on this machine.
                    if (registryKey == null)
                    {
                        failedToFindMSBuildTool = true;

                        return null;
                    }

                    string toolsPath = (string)registryKey.GetValue("MSBuildToolsPath");
                    registryKey.Close();
                    string fileName = Path.Combine(toolsPath, "msbuild.exe");

                    // The registry can name a folder that no longer holds msbuild.exe, so this
                    // counts as a failure and is remembered.
                    if (File.Exists(fileName) == false)
                    {
                        failedToFindMSBuildTool = true;
                        return null;
                    }

                    msBuildToolFileName = fileName;
                }

                return msBuildToolFileName;
            }
        }

        /// <summary>
        /// Every caller gets the same array instance, so a caller that writes into it changes what
        /// later callers see.
        /// </summary>
        public static ResolutionScale[] ResolutionScales
        {
            get
            {
                if (resolutionScales == null)
                    resolutionScales = (ResolutionScale[])Enum.GetValues(typeof(ResolutionScale));

                return resolutionScales;
            }
        }

        #endregion Public Properties

        #region Internal and Private Methods

        /// <summary>
        /// Does nothing when MSBuild is missing. Otherwise it runs MSBuild with the solution path
        /// as its only argument, echoes the build output to the console and blocks until the build
        /// ends.
        /// </summary>
        internal static void BuildSolution(string solutionFileName)
        {
            if (MSBuildToolFileName == null)
                return;

            // UseShellExecute must be false for RedirectStandardOutput to be allowed.
            Process process = Process.Start(new ProcessStartInfo(MSBuildToolFileName, solutionFileName)
            {
                UseShellExecute = false,
                RedirectStandardOutput = true
            });

            // All output is read before WaitForExit, so the child cannot stall on a full output
            // pipe while this thread waits.
            Console.WriteLine(process.StandardOutput.ReadToEnd());

            process.WaitForExit();
            process.Dispose();
        }

        /// <summary>
        /// A null, empty or missing path returns quietly without building.
        /// </summary>
        public static void BuildSolutionIfNeeded(string solutionFileName)
        {
            if (DoesFileExist(solutionFileName) == false)
                return;

            BuildSolutionIfNeeded(new FileInfo(solutionFileName));
        }

        /// <summary>
        /// Builds the whole solution once as soon as any one of its projects reports it needs a
        /// rebuild.
        /// </summary>
        public static void BuildSolutionIfNeeded(FileInfo solutionFile)
        {
            if (DoesSolutionNeedRebuild(solutionFile) == false)
                return;

            BuildSolution(solutionFile.FullName);
        }

        /// <summary>
        /// Makes a deep copy by binary-serializing into memory and deserializing. It returns null
        /// for objects that do not implement ISerializable.
        /// </summary>
        private static object CloneObject(object o)
        {
            if (o is ISerializable == false)
                return null;

            BinaryFormatter formatter = new BinaryFormatter();

            using (MemoryStream memoryStream = new MemoryStream())
            {
                formatter.Serialize(memoryStream, o);
                // The stream must be rewound, or Deserialize would start reading at the end of the
                // data.
                memoryStream.Seek(0, SeekOrigin.Begin);

                return formatter.Deserialize(memoryStream);
            }
        }

        /// <summary>
        /// Returns null when the tile type does not implement ISerializable, because CloneObject
        /// does.
        /// </summary>
        internal static TileBase CloneTile(TileBase tile)
        {
            return (TileBase)CloneObject(tile);
        }

        /// <summary>
        /// GetFullPath collapses ".." segments and resolves a relative result against the current
        /// directory. If path2 is rooted, Path.Combine returns path2 on its own.
        /// </summary>
        public static string CombinePath(string path1, string path2)
        {
            return Path.GetFullPath(Path.Combine(path1, path2));
        }

        /// <summary>
        /// Stops at the first project that needs a rebuild. A solution that lists no usable
        /// projects is never rebuilt.
        /// </summary>
        private static bool DoesSolutionNeedRebuild(FileInfo solutionFile)
        {
            List<FileInfo> projects = GetProjects(solutionFile);

            foreach (FileInfo projectFile in projects)
            {
                ProjectInfo projectInfo = ProjectInfo.Create(solutionFile, projectFile);

                if (projectInfo.DoesProjectNeedRebuild())
                {
                    return true;
                }
            }

            return false;
        }

        public static bool DoesFileExist(string fileName)
        {
            if (string.IsNullOrEmpty(fileName))
                return false;

            return File.Exists(fileName);
        }

        /// <summary>
        /// True only when the group's Tiles dictionary already holds the key.
        /// </summary>
        internal static bool DoesTileExist(string key, TileGroup group)
        {
            TileBase tile;

            return group.Tiles.TryGetValue(key, out tile);
        }

        /// <summary>
        /// The enum member's name is used directly as the resource name.
        /// </summary>
        public static Image GetImageResource(CachedImage cachedImage)
        {
            return GetImageResource(cachedImage.ToString());
        }

        public static Image GetFeatureSampleControlCategoryImage(string resourceName)
        {
            resourceName = string.Format("Control_Categories.{0}", resourceName);

            return GetImageResource(resourceName);
        }

        public static Image GetRibbonCaptionButtonImage(string resourceName)
        {
            resourceName = string.Format("RibbonCaptionButtons.{0}", resourceName);

            return GetImageResource(resourceName);
        }

        /// <summary>
        /// Builds the manifest name "{namespace}.Graphics.{name}.png", so
        /// "Control_Categories.Grids" becomes
        /// "SamplesBrowser.Graphics.Control_Categories.Grids.png". A missing resource returns null
        /// and is not cached, so it is looked up again on every call.
        /// </summary>
        public static Image GetImageResource(string resourceName)
        {
            if (cachedImages == null)
                cachedImages = new Dictionary<string, Image>();

            Image image;

            if (cachedImages.TryGetValue(resourceName, out image))
                return image;

            string manifestResourceName = string.Format("{0}.Graphics.{1}.png", typeof(Utilities).Namespace, resourceName);

            Stream imageStream = typeof(Utilities).Assembly.GetManifestResourceStream(manifestResourceName);

            if (imageStream == null)
                return null;

            image = Image.FromStream(imageStream);

            cachedImages[resourceName] = image;

            return image;
        }

        /// <summary>
        /// Every Large preview is twice as wide as it is tall, and its width equals the tile width
        /// at the same scale. Any unlisted value gives 0 by 0.
        /// </summary>
        public static Size GetPreviewImageSize(PreviewImageSize previewImageSize)
        {
            switch (previewImageSize)
            {
                case PreviewImageSize.Large80: return new Size(248, 124);
                case PreviewImageSize.Large100: return new Size(310, 155);
                case PreviewImageSize.Large140: return new Size(434, 217);
                case PreviewImageSize.Large180: return new Size(558, 279);

                case PreviewImageSize.Medium80: return new Size(118, 88);
                case PreviewImageSize.Medium100: return new Size(148, 113);
                case PreviewImageSize.Medium140: return new Size(208, 158);
                case PreviewImageSize.Medium180: return new Size(268, 202);

                default: return new Size(0, 0);
            }
        }

        /// <summary>
        /// Matching ignores case because the name is lower-cased first, using the current culture.
        /// Several categories share a color: layouts, information and navigation, and also printing
        /// and exporting. Unknown names give Color.Empty, and a null name throws.
        /// </summary>
        public static Color GetFeatureSampleControlCategoryColor(string resourceName)
        {
            switch (resourceName.ToLower())
            {
                case "whatsnew":
                    {
                        return Color.FromArgb(0, 139, 232);
                    }
                case "editors":
                    {
                        return Color.FromArgb(237, 63, 67);
                    }
                case "grids":
                    {
                        return Color.FromArgb(233, 112, 12);
                    }
                case "interactions":
                    {
                        return Color.FromArgb(204, 146, 12);
                    }

                case "layouts":
                    {
                        return Color.FromArgb(147, 55, 124);
                    }
                case "information":
                    {
                        return Color.FromArgb(147, 55, 124);
                    }
                case "navigation":
                    {
                        return Color.FromArgb(147, 55, 124);
                    }

                case "datavisualization":
                    {
                        return Color.FromArgb(89, 150, 52);
                    }
                case "commands":
                    {
                        return Color.FromArgb(46, 153, 175);
                    }
                case "frameworks":
                    {
                        return Color.FromArgb(61, 88, 133);
                    }
                case "printing":
                    {
                        return Color.FromArgb(78, 65, 137);
                    }
                case "exporting":
                    {
                        return Color.FromArgb(78, 65, 137);
                    }
                case "scheduling":
                    {
                        return Color.FromArgb(116, 83, 69);
                    }

                case "others":
                    {
                        return Color.Lime;
                    }
                default:
                    return Color.Empty;
            }
        }

        /// <summary>
        /// Reads the .sln file line by line and stops at the first line that starts with "Global",
        /// where the project entries end. Lines starting with "Project" are taken as entries unless
        /// they contain "\"Samples" or "Extensions".
        /// </summary>
        internal static List<FileInfo> GetProjects(FileInfo solutionFile)
        {
            List<FileInfo> projects = new List<FileInfo>();

            char[] separators = { ',', '\"' };

            IEnumerable<string> lines = File.ReadLines(solutionFile.FullName);

            foreach (string line in lines)
            {
                if(line.StartsWith("Global", StringComparison.InvariantCultureIgnoreCase))
				{
					break;
				}				
				else if (!line.Contains("\"Samples") && !line.Contains("Extensions") && line.StartsWith("Project", StringComparison.InvariantCultureIgnoreCase))
                {
                    // For Project("{A}") = "Name", "Dir\Name.csproj", "{B}", splitting on commas
                    // and quotes gives "Project(", "{A}", ") = ", "Name", "", " " and then the
                    // relative path at index 6.
                    string[] tokens = line.Split(separators);

                    string relativeProjectFileName = tokens[6];

                    FileInfo projectFile = new FileInfo(CombinePath(solutionFile.DirectoryName, relativeProjectFileName));

                    // Entries whose path has no extension, such as solution folders, are skipped
                    // silently. Existing project files are kept, and missing ones are logged.
                    if (!string.IsNullOrEmpty(projectFile.Extension)) {
                        if (projectFile.Exists) {
                            projects.Add(projectFile);
                        } else {
                            Validation.ValidationManager.LogSolutionContainsNonExistentProjectError(solutionFile.FullName, projectFile.FullName);
                        }
                    }
                    
                }
            }

            return projects;
        }

        internal static string GetSamplesBrowserExecutableFolder()
        {
            return Path.GetDirectoryName(Application.ExecutablePath);
        }

        /// <summary>
        /// Searches only the CS, VB and Showcase subfolders of the root, each recursively, and logs
        /// any that are missing. Projects with no assembly file are logged and skipped, and
        /// non-.exe outputs are dropped without a log.
        /// </summary>
        internal static List<ProjectInfo> GetSampleProjects(string rootSamplesFolder)
        {
            List<ProjectInfo> projectInfoList = new List<ProjectInfo>();

            List<FileInfo> solutionFilesList = new List<FileInfo>();
            string[] rootNames = { "CS", "VB","Showcase" };
            foreach (string solutionName in rootNames)
            {
                DirectoryInfo directory = new DirectoryInfo(Path.Combine(rootSamplesFolder, solutionName));

                if (directory.Exists)
                {
                    var files = directory.GetFiles("*.sln", SearchOption.AllDirectories);
                    solutionFilesList.AddRange(files);
                }
                else { Validation.ValidationManager.LogFailedToFindImportantSamplesFolderError(directory.FullName); }
            }

            if (solutionFilesList.Count == 0) { Validation.ValidationManager.LogNoSolutionFilesFoundError(rootSamplesFolder); }

            foreach (FileInfo solutionFile in solutionFilesList)
            {
                List<FileInfo> projectFilesList = GetProjects(solutionFile);

                foreach (FileInfo projectFile in projectFilesList)
                {
                    ProjectInfo projectInfo = ProjectInfo.Create(solutionFile, projectFile);

                    // assumes the projects themselves are correctly configured so that new builds go to the directory that the sample browser live in.
                    FileInfo assemblyFile = projectInfo.AssemblyFile;

                    if (assemblyFile == null)
                    {
                        Validation.ValidationManager.LogProjectHasNoAssemblyFileError(projectInfo);

                        continue;
                    }

                    if (assemblyFile.Extension != ".exe")
                        continue;

                    // The build runs before the existence check below, so a build here can create
                    // a missing output. It is requested for each .exe project, so a solution with
                    // several is checked once per project.
                    if (Validation.ValidationManager.BuildSamplesIfNeeded)
                    {
                        BuildSolutionIfNeeded(projectInfo.SolutionFile);
                    }

                    if (assemblyFile.Exists == false)
                    {
                        Validation.ValidationManager.LogAssemblyFileForProjectNotFoundError(projectInfo);

                        continue;
                    }

                    projectInfoList.Add(projectInfo);
                }
            }

            // Ordered by the assembly's full path using string.CompareTo, which is
            // culture-sensitive.
            projectInfoList.Sort(e1 => e1.AssemblyFile.FullName);

            return projectInfoList;
        }

        /// <summary>
        /// For culture "de-DE" and exe "C:\S\App.exe", this returns "C:\S\de-DE\App.resources.dll".
        /// The invariant culture has an empty name, so it returns null.
        /// </summary>
        internal static string GetSatelliteAssemblyName(CultureInfo culture, string exeFullName)
        {
            string cultureName = culture.Name;

            if (string.IsNullOrEmpty(cultureName))
                return null;

            FileInfo exeFile = new FileInfo(exeFullName);

            string folder = CombinePath(exeFile.Directory.FullName, cultureName);
            string satelliteAssemblyFileName = StripTrailingText(exeFile.Name, exeFile.Extension) + ".resources.dll";

            return CombinePath(folder, satelliteAssemblyFileName);
        }

        /// <summary>
        /// Returns null, rather than throwing, when the key is absent.
        /// </summary>
        internal static TileBase GetTile(string key, TileGroup group)
        {
            TileBase tile;

            if (group.Tiles.TryGetValue(key, out tile))
            {
                return tile;
            }

            return null;
        }

        /// <summary>
        /// Fixed pixel sizes: Large and Medium are square, and Wide has the Large width at a
        /// smaller height. An unrecognized tile size, Small included, gives 248 by 248.
        /// </summary>
        public static Size GetTileSize(TileSize tileSize, ResolutionScale resolutionScale)
        {
            switch (tileSize)
            {   
                case TileSize.Large:
                    {
                        switch (resolutionScale)
                        {
                            case ResolutionScale.Scale80Percent:

                                return new Size(248, 248);

                            case ResolutionScale.Scale100Percent:

                                return new Size(310, 310);

                            case ResolutionScale.Scale140Percent:

                                return new Size(434, 434);

                            case ResolutionScale.Scale180Percent:

                                return new Size(558, 558);

                            default:
                                return new Size(248, 248);
                        }
                    }

                case TileSize.Wide:
                    {
                        switch (resolutionScale)
                        {
                            case ResolutionScale.Scale80Percent:

                                return new Size(248, 120);

                            case ResolutionScale.Scale100Percent:

                                return new Size(310, 150);

                            case ResolutionScale.Scale140Percent:

                                return new Size(434, 210);

                            case ResolutionScale.Scale180Percent:

                                return new Size(558, 270);

                            default:
                                return new Size(248, 120);
                        }
                    }

                case TileSize.Medium:
                    {
                        switch (resolutionScale)
                        {
                            case ResolutionScale.Scale80Percent:

                                return new Size(120, 120);

                            case ResolutionScale.Scale100Percent:

                                return new Size(150, 150);

                            case ResolutionScale.Scale140Percent:

                                return new Size(210, 210);

                            case ResolutionScale.Scale180Percent:

                                return new Size(270, 270);

                            default:
                                return new Size(248, 120);
                        }
                    }                    

                default:
                    return new Size(248, 248);
            }
        }

        /// <summary>
        /// Reads sizes from the control's own metrics for the chosen scale, so changes to those
        /// metrics show up here. An unknown scale falls back to the 80 percent metrics, and an
        /// unknown size falls back to Medium.
        /// </summary>
        public static Size GetTileSize(UltraLiveTileView liveTileView, TileSize tileSize, ResolutionScale resolutionScale)
        {
            var metrics = liveTileView.Metrics;

            ResolutionDependentMetrics resolutionDependentMetrics;

            switch (resolutionScale)
            {
                case ResolutionScale.Scale80Percent:

                    resolutionDependentMetrics = metrics.Scale80Percent;

                    break;

                case ResolutionScale.Scale100Percent:

                    resolutionDependentMetrics = metrics.Scale100Percent;

                    break;

                case ResolutionScale.Scale140Percent:

                    resolutionDependentMetrics = metrics.Scale140Percent;

                    break;

                case ResolutionScale.Scale180Percent:

                    resolutionDependentMetrics = metrics.Scale180Percent;

                    break;

                default:

                    resolutionDependentMetrics = metrics.Scale80Percent;

                    break;
            }

            switch (tileSize)
            {
                case TileSize.Large:

                    return resolutionDependentMetrics.TileSizeLarge;

                case TileSize.Wide:

                    return resolutionDependentMetrics.TileSizeWide;

                case TileSize.Medium:

                    return resolutionDependentMetrics.TileSizeMedium;

                case TileSize.Small:

                    // The small tile size is stored as one number, so it is used for both width
                    // and height.
                    return new Size(resolutionDependentMetrics.TileSizeSmall, resolutionDependentMetrics.TileSizeSmall);

                default:

                    return resolutionDependentMetrics.TileSizeMedium;
            }
        }

        /// <summary>
        /// Any missing-file or XML error propagates to the caller, unlike SaveObject. The finally
        /// block closes the stream in either case.
        /// </summary>
        public static T LoadObject<T>(string fileName)
        {
            FileStream fileStream = null;

            try
            {
                XmlSerializer serializer = new XmlSerializer(typeof(T));
                fileStream = new FileStream(fileName, FileMode.Open, FileAccess.Read);

                return (T)serializer.Deserialize(fileStream);
            }
            finally
            {
                if (fileStream != null)
                    fileStream.Close();
            }
        }

        /// <summary>
        /// Returns false on any exception instead of throwing. FileMode.Create truncates an
        /// existing file, so a failure partway through can leave it partly written.
        /// </summary>
        public static bool SaveObject(string fileName, object objectToSerialize)
        {
            FileStream fileStream = null;

            try
            {
                // Uses the object's runtime type, so a subclass is written with all its own public
                // members.
                XmlSerializer serializer = new XmlSerializer(objectToSerialize.GetType());
                fileStream = new FileStream(fileName, FileMode.Create, FileAccess.Write);

                serializer.Serialize(fileStream, objectToSerialize);
            }
            catch
            {
                return false;
            }
            finally
            {
                if (fileStream != null)
                    fileStream.Close();
            }

            return true;
        }

        /// <summary>
        /// Removes one trailing occurrence only, using a case-sensitive, culture-sensitive
        /// EndsWith. For example, "App.exe" with ".exe" gives "App". A null suffix throws.
        /// </summary>
        internal static string StripTrailingText(string text, string trailingTextToStrip)
        {
            string strippedText = text;

            if (strippedText.EndsWith(trailingTextToStrip))
                strippedText = strippedText.Substring(0, strippedText.Length - trailingTextToStrip.Length);

            return strippedText;
        }

        /// <summary>
        /// Sorts in place by a selected key. The selector runs twice per comparison, and List.Sort
        /// does not keep the order of equal keys.
        /// </summary>
        internal static void Sort<T, U>(this List<T> list, Func<T, U> propertySelector)
            where U : IComparable<U>
        {
            list.Sort((item1, item2) => propertySelector(item1).CompareTo(propertySelector(item2)));
        }

        #endregion Internal and Private Methods
    }

    /// <summary>
    /// The self-referencing constraint lets CreateInstance return the derived type and build it
    /// with new T().
    /// </summary>
    public abstract class XmlSerializableObjectBase<T> where T : XmlSerializableObjectBase<T>, new()
    {
        #region Private Members

        /// <summary>
        /// Set only by CreateInstance. An instance built directly with new leaves it null, and Save
        /// then returns false.
        /// </summary>
        protected string cachedFileName;

        #endregion Priate Members

        #region Public Methods

        /// <summary>
        /// Loads from the file when it exists; otherwise it uses a default instance.
        /// OnAfterCreateNew runs before cachedFileName is set, so an override cannot read the file
        /// name yet. Load errors propagate.
        /// </summary>
        internal static T CreateInstance(string fileName)
        {
            bool loadedFromFile;

            T instance;

            if (File.Exists(fileName))
            {
                instance = Utilities.LoadObject<T>(fileName);
                loadedFromFile = true;
            }
            else
            {
                instance = new T();
                loadedFromFile = false;
            }

            instance.OnAfterCreateNew(loadedFromFile);
            instance.cachedFileName = fileName;

            return instance;
        }

        #endregion Public Methods

        #region Public Virtual Methods

        public virtual void OnAfterCreateNew(bool loadedFromFile)
        {
        }

        public virtual void OnBeforeSave()
        {
        }

        /// <summary>
        /// Runs the OnBeforeSave hook first, so a subclass can prepare its state before it is
        /// written back to the file it came from.
        /// </summary>
        public bool Save()
        {
            OnBeforeSave();

            return Utilities.SaveObject(cachedFileName, this);
        }

        #endregion Public Virtual Methods
    }
}
