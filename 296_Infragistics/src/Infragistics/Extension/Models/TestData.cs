/*
 * Five fixed computer rows added in the constructor, so each new list holds its own fresh item
 * objects.
 */
using System.Collections.Generic;

namespace Infragistics.Extension.Models
{
    /// <summary>
    /// Five computers, the same ones in the same order in every new list.
    /// </summary>
    public class TestData : List<TestDataItem>
    {
        /// <summary>
        /// Sizes are text, so a text sort on HardDrive puts "1 TB" before "500 GB" and "750 GB".
        /// </summary>
        public TestData()
        {
            Add(new TestDataItem { Computer = "IBM", Processor = "Intel i7", HardDrive = "1 TB", Memory = "8 GB", Price = 1400.00 });
            Add(new TestDataItem { Computer = "SONY", Processor = "Intel i5", HardDrive = "750 GB", Memory = "6 GB", Price = 1250.00 });
            Add(new TestDataItem { Computer = "Apple", Processor = "Intel i5", HardDrive = "500 GB", Memory = "4 GB", Price = 1199.00 });
            Add(new TestDataItem { Computer = "DELL", Processor = "Intel i3", HardDrive = "500 GB", Memory = "6 GB", Price = 999.00 });
            Add(new TestDataItem { Computer = "Toshiba", Processor = "Intel i7", HardDrive = "1 TB", Memory = "8 GB", Price = 1050.00 });
        }
    }
}
