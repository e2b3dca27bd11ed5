/*
 * Builds and queries a full-text index of the samples' code files with the hOOt library, stored in
 * a folder beside the executable. The Hoot property opens the index lazily on first use. An index
 * that already holds documents counts as complete, so IndexSampleCode does nothing once a build
 * has finished. GetMatchingFileNames searches whatever the index holds when it is called.
 */
using System;
using System.Collections.Generic;
using System.IO;
using hOOt;

namespace SamplesBrowser
{
    internal class CodeSearch
    {
        private string indexPath = Utilities.CombinePath(Utilities.GetSamplesBrowserExecutableFolder(), "CodeSearchIndex");
        private string indexFileName = "code files";
        private bool indexComplete;

        private Hoot hoot;
        private Hoot Hoot
        {
            get
            {
                if (this.hoot == null)
                {
                    this.hoot = new Hoot(indexPath, indexFileName, compression: true);
                    // A non-empty index from an earlier run is reused rather than rebuilt.
                    if (this.hoot.DocumentCount > 0) 
                    {
                        this.indexComplete = true;
                    }
                }

                return this.hoot;
            }
        }

        public void IndexSampleCode(List<SampleInfo> samples)
        {
            if (this.indexComplete)
            {
                return;
            }

            foreach (SampleInfo sample in samples)
            {
                foreach (FileInfo file in sample.CodeFilesAll)
                {
                    string fileText;
                    using (StreamReader reader = new StreamReader(file.FullName))
                    {
                        fileText = reader.ReadToEnd();
                    }

                    // Sample name and file path are put in front of the code and everything is
                    // lowercased, so a search can match a sample's name or path as well as its
                    // code.
                    fileText = string.Format("{0} {1} {2}", sample.DisplayText, file.FullName, fileText).ToLower();

                    this.Hoot.Index(new Document(file, fileText), recreateExistingDocuments: true);
                }
            }

            this.Hoot.Save();
            this.Hoot.OptimizeIndex();

            this.indexComplete = true;
        }

        public IEnumerable<string> GetMatchingFileNames(string query)
        {
            return this.Hoot.FindDocumentFileNames(query);
        }
    }
}
