/*
 * Holds a list of control records, each with a name, display text and category, and finds them by
 * name. BuildCategorizedControlsXml fills the list from the rows of a spreadsheet worksheet and
 * then stores it through the base class's Save. CreateInstance passes the base class a file name
 * in the executable's folder. GetControlInfo reads through a name dictionary that is built lazily
 * from Controls.
 */
namespace SamplesBrowser
{
    using System;
    using System.Collections.Generic;
    using System.Linq;
    using Infragistics.Documents.Excel;
    using System.IO;
    using System.Windows.Forms;

    public class FeatureSampleControlCategoryData : XmlSerializableObjectBase<FeatureSampleControlCategoryData>
    {
        public FeatureSampleControlCategoryData()
        {
        }



        /// <summary>
        /// A non-empty category cell applies to every following row until the next non-empty one,
        /// so rows with a blank category inherit the last value seen. The header row, whose first
        /// cell reads "Category Name", is skipped.
        /// </summary>
        private void BuildCategorizedControlsXml()
        {
            Workbook xlWorkbook = Workbook.Load(@"C:\Users\SampleUser\Desktop\Samples Categories.xlsx");

            var xlWorksheet = xlWorkbook.Worksheets["Main Categories"];

            this.Controls = new List<ControlInfo>();
            string currentCategory = null;

            foreach (var row in xlWorksheet.Rows)
            {
                var cells = row.Cells;
                var category = cells[0].GetText();
                
                if (category == "Category Name")
                    continue;
                
                if (string.IsNullOrEmpty(category) == false)
                { 
                    currentCategory = category;

                    // Text from the first '*' onward is dropped, so a cell reading "Abc*" yields
                    // the category "Abc".
                    int ix = currentCategory.IndexOf('*');

                    if (ix >= 0)
                        currentCategory = currentCategory.Substring(0, ix); 
				}
                
                string controlName = cells[1].GetText();

                // A leading "Win" is stripped only from the display text, so "WinAbc" is shown as
                // "Abc" while Name keeps "WinAbc".
                string displayText = controlName;
                if (displayText.StartsWith("Win"))
                    displayText = displayText.Substring(3);

                var controlInfo = new ControlInfo();
                controlInfo.Name = controlName;
                controlInfo.DisplayText = displayText;
                controlInfo.Category = currentCategory;
                this.Controls.Add(controlInfo);
            }

            this.Save();
        }
     
        private static string GetFileName()
        {
            return Utilities.CombinePath(Path.GetDirectoryName(Application.ExecutablePath), "FeatureSampleControlCategoryData.xml");
        }


        public static FeatureSampleControlCategoryData CreateInstance()
        {
            return FeatureSampleControlCategoryData.CreateInstance(GetFileName());
        }

        /// <summary>
        /// Returns null when no control has the given name. The lookup is case-sensitive because
        /// the dictionary uses the default string comparer.
        /// </summary>
        public ControlInfo GetControlInfo( string controlName)
        {
            ControlInfo controlInfo;
            if (this.ControlsByName.TryGetValue(controlName, out controlInfo))
                return controlInfo;

            return null;
        }

        public List<ControlInfo> Controls { get; set; }

        private Dictionary<string, ControlInfo> controlsByName;
        /// <summary>
        /// Built on first access from whatever Controls holds at that moment. When two entries
        /// share a Name, the first one in list order is kept.
        /// </summary>
        private Dictionary<string, ControlInfo>  ControlsByName
        {
            get
            {
                if (this.controlsByName == null)
                {
                    this.controlsByName = new Dictionary<string, ControlInfo>();

                    foreach (ControlInfo controlInfo in this.Controls)
                    {
                        if (this.controlsByName.Keys.Contains(controlInfo.Name) == false)
                            this.controlsByName[controlInfo.Name] = controlInfo;
                    }
                }

                return this.controlsByName;
            }
        }
    }

    public class ControlInfo
    {
        public string Name { get; set; }
        public string DisplayText { get; set; }
        public string Category { get; set; }

        /// <summary>
        /// Two records are equal when their Name values compare equal, case-sensitively, under the
        /// current culture. Category and DisplayText are ignored.
        /// </summary>
        public override bool Equals(object obj)
        {
            ControlInfo that = obj as ControlInfo;

            if (that == null)
                return false;

            return string.Compare(this.Name, that.Name, false) == 0;
        }

        public override int GetHashCode()
        {
            return this.Name.GetHashCode();
        }

        /// <summary>
        /// Joins Category and DisplayText with a hyphen, for example "Abc-Def".
        /// </summary>
        public override string ToString()
        {
            return this.Category + "-" + this.DisplayText;
        }
    }
}
