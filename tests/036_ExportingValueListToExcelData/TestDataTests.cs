/*
 * Checks that the sample data collection holds five computers in a fixed order, and spot-checks
 * the price and hard-drive values of two entries by index.
 */
using System.Linq;
using Xunit;

namespace ExportingValueListToExcel.Data.Tests
{
    public class TestDataTests
    {
        [Fact]
        public void TestData_HoldsTheFiveComputers_InTheirFixedOrder()
        {
            TestData data = new TestData();

            // Projecting the Computer of each item checks both the membership and the order at
            // once, so the index-based checks below refer to known entries: 2 is Apple and 1 is
            // SONY.
            Assert.Equal(new[] { "IBM", "SONY", "Apple", "DELL", "Toshiba" }, data.Select(i => i.Computer).ToArray());
            Assert.Equal(1199.00, data[2].Price);
            Assert.Equal("750 GB", data[1].HardDrive);
        }
    }
}
