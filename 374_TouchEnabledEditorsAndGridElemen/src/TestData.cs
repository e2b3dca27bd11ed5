/*
 * Builds a fixed in-memory list of nine computer records, each with a name, price and purchase
 * date. Consumers can enumerate or index it directly through its List<TestDataItem> base.
 */
using System;
using System.Collections.Generic;

namespace TouchEnabledEditorsAndGridElements.CS
{
	// Sample test data.
	public class TestData : List<TestDataItem>
	{
		/// <summary>
		/// Every new TestData starts with the same nine items, and later Add calls append after
		/// them.
		/// </summary>
		public TestData( )
		{
			this.Add(new TestDataItem() { Computer = "IBM", Price = 850, PurchaseDate = new DateTime( 2012, 1, 10 ) });
			this.Add(new TestDataItem() { Computer = "SONY", Price = 700, PurchaseDate = new DateTime( 2012, 2, 25 ) });
			this.Add(new TestDataItem() { Computer = "DELL", Price = 550, PurchaseDate = new DateTime( 2012, 3, 1 ) });
			this.Add(new TestDataItem() { Computer = "Apple", Price = 1200, PurchaseDate = new DateTime( 2012, 5, 15 ) });
			// Items keep insertion order, which is not date order: Apple's May 15 entry comes
			// before this April 1 entry.
			this.Add(new TestDataItem() { Computer = "Hitachi", Price = 450, PurchaseDate = new DateTime( 2012, 4, 1 ) });
			this.Add(new TestDataItem() { Computer = "Acer", Price = 650, PurchaseDate = new DateTime( 2012, 6, 30 ) });
			// This price of 700 repeats SONY's, so prices are not unique.
			this.Add(new TestDataItem() { Computer = "HP", Price = 700, PurchaseDate = new DateTime( 2012, 7, 17 ) });
			this.Add(new TestDataItem() { Computer = "Asus", Price = 800, PurchaseDate = new DateTime( 2012, 7, 25 ) });
			this.Add(new TestDataItem() { Computer = "Gateway", Price = 400, PurchaseDate = new DateTime( 2012, 9, 11 ) });
		}
	}

	// Each data item represents a computer with its price and purchase date.
	public class TestDataItem
	{
		// The computer identifier.
		public string Computer { get; set; }

		// The computer price.
		public double Price { get; set; }

		// The purchase date of a computer.
		public DateTime PurchaseDate { get; set; }
	}
}
