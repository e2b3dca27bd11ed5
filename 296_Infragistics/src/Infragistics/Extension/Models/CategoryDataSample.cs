using System.Collections.ObjectModel;

namespace Infragistics.Extension.Models
{
    /// <summary>
    /// Ten categories, A to J, with the same fixed values every time.
    /// </summary>
    public class CategoryDataSample : ObservableCollection<CategoryDataItem>
    {
        private static readonly double[] Values = { 40, 65, 30, 85, 55, 70, 25, 90, 45, 60 };

        public CategoryDataSample()
        {
            for (int i = 0; i < Values.Length; i++)
            {
                Add(new CategoryDataItem { Category = ((char)('A' + i)).ToString(), Value = Values[i] });
            }
        }
    }
}
