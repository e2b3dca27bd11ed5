/*
 * Builds a fixed in-memory list of five computer records, each holding four text fields and a
 * numeric price, to serve as sample rows.
 */
using System.Collections.Generic;

namespace ExportingValueListToExcel.Data
{
    public class TestData : List<TestDataItem>
    {
        /// <summary>
        /// Each new instance fills itself with the same five rows in this order, so it holds five
        /// items right after construction.
        /// </summary>
        public TestData()
        {
            this.Add(new TestDataItem { Computer = "IBM", Processor = "Intel i7", HardDrive = "1 TB", Memory = "8 GB", Price = 1400.00 });
            this.Add(new TestDataItem { Computer = "SONY", Processor = "Intel i5", HardDrive = "750 GB", Memory = "6 GB", Price = 1250.00 });
            this.Add(new TestDataItem { Computer = "Apple", Processor = "Intel i5", HardDrive = "500 GB", Memory = "4 GB", Price = 1199.00 });
            this.Add(new TestDataItem { Computer = "DELL", Processor = "Intel i3", HardDrive = "500 GB", Memory = "6 GB", Price = 999.00 });
            this.Add(new TestDataItem { Computer = "Toshiba", Processor = "Intel i7", HardDrive = "1 TB", Memory = "8 GB", Price = 1050.00 });
        }
    }

    public class TestDataItem
    {
        public string Computer { get; set; }
        public string Processor { get; set; }
        public string HardDrive { get; set; }
        public string Memory { get; set; }
        /// <summary>
        /// Price is the only numeric field; the other fields store sizes such as "1 TB" as plain
        /// text rather than numbers.
        /// </summary>
        public double Price { get; set; }
    }
}
