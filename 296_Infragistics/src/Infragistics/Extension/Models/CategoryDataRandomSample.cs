using System;
using System.Collections.ObjectModel;

namespace Infragistics.Extension.Models
{
    /// <summary>
    /// Ten categories, A to J, each with a random value from 10 up to 100. Every new sample draws
    /// new values.
    /// </summary>
    public class CategoryDataRandomSample : ObservableCollection<CategoryDataItem>
    {
        private static readonly Random Random = new Random();

        public CategoryDataRandomSample()
        {
            lock (Random)
            {
                for (int i = 0; i < 10; i++)
                {
                    Add(new CategoryDataItem { Category = ((char)('A' + i)).ToString(), Value = Math.Round(10 + Random.NextDouble() * 90, 1) });
                }
            }
        }
    }
}
