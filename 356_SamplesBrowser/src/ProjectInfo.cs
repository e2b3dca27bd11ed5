/*
 * Reads an MSBuild project file to find its compiled code files and its built assembly, and tells
 * whether that assembly is older than its sources. Create scans the project XML once. It takes the
 * release assembly if that file exists and the debug one otherwise, copies it up out of a Release
 * or Debug folder, and runs output-path validation before returning. DoesProjectNeedRebuild
 * compares the assembly's write time with the project, its referenced projects and their included
 * files. GetSampleName reads a sample name from resources embedded in the assembly.
 */
using System;
using System.Collections.Generic;
using System.IO;
using System.Resources;
using System.Xml;
using Mono.Cecil;
using SamplesBrowser.Validation;

namespace SamplesBrowser
{
    public class ProjectInfo
    {
        private FileInfo solutionFile;
        private FileInfo projectFile;
        private FileInfo assemblyFile;
        private HashSet<FileInfo> codeFiles;

        private ProjectInfo(FileInfo solutionFile, FileInfo projectFile, FileInfo assemblyFile, HashSet<FileInfo> codeFiles)
        {
            this.solutionFile = solutionFile;
            this.projectFile = projectFile;
            this.assemblyFile = assemblyFile;
            this.codeFiles = codeFiles;
        }

        public FileInfo AssemblyFile
        {
            get { return this.assemblyFile; }
        }

        public HashSet<FileInfo> CodeFiles
        {
            get { return this.codeFiles; }
        }

        public FileInfo ProjectFile
        {
            get { return this.projectFile; }
        }

        public FileInfo SolutionFile
        {
            get { return this.solutionFile; }
        }

        /// <summary>
        /// Returns true when there is no assembly or it is missing; otherwise checks the project
        /// tree against the assembly's last write time.
        /// </summary>
        internal bool DoesProjectNeedRebuild()
        {
            if (this.AssemblyFile == null || !this.AssemblyFile.Exists)
            {
                return true;
            }

            DateTime assemblyFileWriteTime = this.AssemblyFile.LastWriteTime;

            return ProjectInfo.DoesProjectNeedRebuild(this.ProjectFile, assemblyFileWriteTime);
        }

        /// <summary>
        /// Recurses into each ProjectReference, so files in referenced projects are compared with
        /// the same assembly timestamp. Returns true at the first newer file found.
        /// </summary>
        private static bool DoesProjectNeedRebuild(FileInfo projectFile, DateTime assemblyFileWriteTime)
        {
            if (projectFile.LastWriteTime > assemblyFileWriteTime)
            {
                return true;
            }

            XmlTextReader reader = new XmlTextReader(projectFile.FullName);
            // A null resolver keeps the reader from fetching external DTDs or entities.
            reader.XmlResolver = null;

            try
            {
                while (reader.Read())
                {
                    XmlNodeType nType = reader.NodeType;

                    if (nType == XmlNodeType.Element)
                    {
                        string elementName = reader.Name.ToLower();
                        // Element names are lowercased so the match ignores case.
                        switch (elementName)
                        {
                            case "projectreference":
                                string projectRef = reader.GetAttribute("Include");
                                if (null != projectRef &&
                                    ProjectInfo.DoesProjectNeedRebuild(new FileInfo(Utilities.CombinePath(projectFile.DirectoryName, projectRef)), assemblyFileWriteTime))
                                {
                                    return true;
                                }
                                break;

                            // Elements of these kinds are never checked against the assembly time.
                            case "reference":
                            case "bootstrapperpackage":
                            case "wcfmetadata":
                            case "import":
                            case "folder":
                                break;

                            // Any other element with an Include attribute, such as Compile or
                            // Content, is treated as a path relative to the project folder. A
                            // missing file reports a very early write time, so it never forces a
                            // rebuild.
                            default:
                                string codeFile = reader.GetAttribute("Include");
                                if (null != codeFile &&
                                    new FileInfo(Utilities.CombinePath(projectFile.DirectoryName, codeFile)).LastWriteTime > assemblyFileWriteTime)
                                {
                                    return true;
                                }
                                break;
                        }
                    }
                }
            }
            catch (Exception)
            {

            }
            finally
            {
                reader.Close();
            }

            // Reached when no newer file was found, or when parsing threw, because the exception
            // is swallowed above. Either way the assembly is treated as current.
            return false;
        }

        /// <summary>
        /// Folder endings that mark a per-configuration output folder; they are compared with the
        /// lowercased directory name, so the match ignores case.
        /// </summary>
        internal static string[] invalidOutputPathStrings = {@"\release", @"\debug"};
        /// <summary>
        /// If the assembly sits in such a folder and exists, it is copied one level up, overwriting
        /// any file there, and the reference is moved to the copy. For example
        /// ...\bin\Release\Foo.exe becomes ...\bin\Foo.exe. A missing assembly keeps its original
        /// path.
        /// </summary>
        private static void FixUpOutputPath(ref FileInfo assemblyFile)
        {
            foreach (var endString in ProjectInfo.invalidOutputPathStrings)
            {
                if (assemblyFile.DirectoryName.ToLower().EndsWith(endString))
                {
                    string dirName = assemblyFile.DirectoryName.Substring(0, assemblyFile.DirectoryName.Length - endString.Length);
                    dirName = Utilities.CombinePath(dirName, assemblyFile.Name);
                    if (assemblyFile.Exists)
                    {
                        assemblyFile.CopyTo(dirName, overwrite: true);
                        assemblyFile = new FileInfo(dirName);
                    }
                }
            }
        }

        /// <summary>
        /// Returns null when the project gave no output path. Otherwise it joins the project
        /// folder, output path and assembly name and adds an extension from the output type:
        /// library gives .dll, while winexe and any other type, including none, give .exe. For
        /// example "bin\Release\", "Foo" and "library" give &lt;project
        /// folder&gt;\bin\Release\Foo.dll.
        /// </summary>
        private static string GetAssemblyFilename(FileInfo projectFile, string outputPath, string assemblyName, string outputType)
        {
            string assemblyFilename;
            if (!string.IsNullOrEmpty(outputPath))
            {
                outputPath = Utilities.CombinePath(projectFile.DirectoryName, outputPath);
                string filePath = Utilities.CombinePath(outputPath, assemblyName );
                string ext;
                switch (outputType)
                {
                    case "winexe":
                        ext = ".exe";
                        break;

                    case "library":
                        ext = ".dll";
                        break;

                    default:
                        ext = ".exe";
                        break;
                }

                assemblyFilename = String.Format("{0}{1}", filePath, ext);

                return assemblyFilename;
            }

            return null;
        }

        /// <summary>
        /// Reads the name from this project's own assembly file.
        /// </summary>
        internal string GetSampleName()
        {
            return ProjectInfo.GetSampleName(this.AssemblyFile.FullName);
        }

        /// <summary>
        /// Loads the assembly's metadata with Mono.Cecil. Returns the value of the first samplename
        /// key, in any case, found in an embedded .resources whose name contains
        /// ".SamplesBrowser.". Returns null if the file does not exist or no such entry is found.
        /// </summary>
        internal static string GetSampleName(string assemblyFileName)
        {
            if (!File.Exists(assemblyFileName))
            {
                return null;
            }

            AssemblyDefinition assemblyDef = AssemblyDefinition.ReadAssembly(assemblyFileName);
            if (null == assemblyDef)
            {
                return null;
            }

            foreach (Resource resource in assemblyDef.MainModule.Resources)
            {
                if (resource.Name.Contains(".SamplesBrowser."))
                {
                    EmbeddedResource embeddedResource = resource as EmbeddedResource;
                    if (null != embeddedResource)
                    {
                        // The stream is read as a standard .resources file; the using block
                        // disposes the reader even when the method returns from inside the loop.
                        using (IResourceReader rr = new ResourceReader(embeddedResource.GetResourceStream()))
                        {
                            foreach (System.Collections.DictionaryEntry de in rr)
                            {
                                string key = de.Key.ToString().ToLower();
                                if (key == "samplename")
                                {
                                    return de.Value.ToString();
                                }
                            }
                        }
                    }
                }
            }

            return null;
        }

        /// <summary>
        /// Returns null if the project file is missing. The scan is a single forward pass, so a
        /// value that appears more than once keeps its last occurrence. A read error keeps whatever
        /// was gathered before it.
        /// </summary>
        public static ProjectInfo Create(FileInfo solutionFile, FileInfo projectFile)
        {
            if (!projectFile.Exists)
            {
                return null;
            }

            string debugOutputPath = null;
            string releaseOutputPath = null;
            string assemblyName = null;
            string outputType = null;
            string condition = null;

            XmlTextReader reader = new XmlTextReader(projectFile.FullName);
            reader.XmlResolver = null;

            // Holds only the Compile items whose files exist on disk.
            HashSet<FileInfo> codeFileInfos = new HashSet<FileInfo>();

            try
            {
                while (reader.Read())
                {
                    XmlNodeType nType = reader.NodeType;

                    if (nType == XmlNodeType.Element)
                    {
                        string elementName = reader.Name.ToLower();
                        switch (elementName)
                        {
                            case "assemblyname":
                                // Moves onto the element's text node so that Value gives the
                                // assembly name.
                                reader.Read();
                                assemblyName = reader.Value;
                                break;

                            case "compile":
                                string codeFile = reader.GetAttribute("Include");
                                FileInfo codeFileInfo = new FileInfo(Utilities.CombinePath(projectFile.DirectoryName, codeFile));
                                if (!codeFileInfo.Exists)
                                {
                                    // Inside this switch, continue moves on to the next XML node,
                                    // skipping files that do not exist.
                                    continue;
                                }

                                codeFileInfos.Add(codeFileInfo);
                                break;

                            case "propertygroup":
                                // Remembered so that later OutputPath elements can be assigned to
                                // a configuration; it stays in effect until the next
                                // PropertyGroup.
                                condition = reader.GetAttribute("Condition");
                                break;

                            case "outputpath":
                                reader.Read();
                                // Release is checked before Debug, so a condition that mentions
                                // both counts as release. An OutputPath under a group with no
                                // condition is ignored. For example a condition containing
                                // 'Release|AnyCPU' sets releaseOutputPath.
                                if (condition != null && condition.Contains("Release"))
                                {
                                    releaseOutputPath = reader.Value;
                                }
                                else if (condition != null && condition.Contains("Debug"))
                                {
                                    debugOutputPath = reader.Value;
                                }
                                break;

                            case "outputtype":
                                reader.Read();
                                // Lowercased to match the cases in GetAssemblyFilename.
                                outputType = reader.Value.ToLower();
                                break;
                        }
                    }
                }
            }
            catch (Exception)
            {

            }
            finally
            {
                reader.Close();
            }

            // Release output is preferred. The debug path is used when the release file is absent
            // or no release path was found, since File.Exists returns false for null.
            string assemblyFilename = GetAssemblyFilename(projectFile, releaseOutputPath, assemblyName, outputType);

            if (!File.Exists(assemblyFilename))
            {
                assemblyFilename = GetAssemblyFilename(projectFile, debugOutputPath, assemblyName, outputType);
            }

            // Without an output path there is no assembly file; the info keeps AssemblyFile null,
            // which the callers log as a project with no assembly file.
            FileInfo assemblyFile = null;
            if (null != assemblyFilename)
            {
                assemblyFile = new FileInfo(assemblyFilename);
                // May move the reference to a copy in the parent folder.
                ProjectInfo.FixUpOutputPath(ref assemblyFile);
            }

            var projInfo = new ProjectInfo(solutionFile, projectFile, assemblyFile, codeFileInfos);
            // Validation receives both raw output paths, not only the one that was chosen.
            ValidationManager.ValidateOutputPaths(projInfo, debugOutputPath, releaseOutputPath);
            return projInfo;
        }

        public override string ToString()
        {
            // Shows the project file's full path.
            return this.ProjectFile.FullName;
        }
    }
}
