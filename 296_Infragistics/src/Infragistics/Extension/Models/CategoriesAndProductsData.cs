/*
 * Builds a two-table ADO.NET data set from two fixed arrays on every read and links the tables
 * with a relation on CategoryID. Only the parent table is returned. The products stay reachable
 * through the returned table's DataSet, or through GetChildRows with the relation name
 * CategoriesProducts.
 */
using System.Data;

namespace Infragistics.Extension.Models
{
	/// <summary>
	/// Sample data shared by the grid samples (their DataUtil classes hand on to it): the Categories table of a data set whose Products table is related to it by
	/// CategoryID, so a grid bound to it shows the products of each category as child rows.
	/// </summary>
	public static class CategoriesAndProductsData
	{
		/// <summary>
		/// Each row's values follow the Categories column order below, because Rows.Add with an
		/// array fills columns by position.
		/// </summary>
		private static readonly object[][] categories =
		{
			new object[] { 1, "Beverages", "Soft drinks, coffees, teas, beers, and ales" },
			new object[] { 2, "Condiments", "Sweet and savory sauces, relishes, spreads, and seasonings" },
			new object[] { 3, "Confections", "Desserts, candies, and sweet breads" },
			new object[] { 4, "Dairy Products", "Cheeses" },
			new object[] { 5, "Grains/Cereals", "Breads, crackers, pasta, and cereal" },
			new object[] { 6, "Meat/Poultry", "Prepared meats" },
			new object[] { 7, "Produce", "Dried fruit and bean curd" },
			new object[] { 8, "Seafood", "Seaweed and fish" },
		};

		/// <summary>
		/// Rows give ProductID, name, CategoryID, quantity text, price and stock, in that column
		/// order; prices use decimal literals to match the decimal UnitPrice column.
		/// </summary>
		private static readonly object[][] products =
		{
			new object[] { 1, "Chai", 1, "10 boxes x 20 bags", 18.00m, 39 },
			new object[] { 2, "Chang", 1, "24 - 12 oz bottles", 19.00m, 17 },
			new object[] { 3, "Aniseed Syrup", 2, "12 - 550 ml bottles", 10.00m, 13 },
			new object[] { 4, "Chef Anton's Cajun Seasoning", 2, "48 - 6 oz jars", 22.00m, 53 },
			new object[] { 5, "Grandma's Boysenberry Spread", 2, "12 - 8 oz jars", 25.00m, 120 },
			new object[] { 6, "Pavlova", 3, "32 - 500 g boxes", 17.45m, 29 },
			new object[] { 7, "Teatime Chocolate Biscuits", 3, "10 boxes x 12 pieces", 9.20m, 25 },
			new object[] { 8, "Queso Cabrales", 4, "1 kg pkg.", 21.00m, 22 },
			new object[] { 9, "Queso Manchego La Pastora", 4, "10 - 500 g pkgs.", 38.00m, 86 },
			new object[] { 10, "Gustaf's Knäckebröd", 5, "24 - 500 g pkgs.", 21.00m, 104 },
			new object[] { 11, "Tunnbröd", 5, "12 - 250 g pkgs.", 9.00m, 61 },
			new object[] { 12, "Mishi Kobe Niku", 6, "18 - 500 g pkgs.", 97.00m, 29 },
			new object[] { 13, "Alice Mutton", 6, "20 - 1 kg tins", 39.00m, 0 },
			new object[] { 14, "Uncle Bob's Organic Dried Pears", 7, "12 - 1 lb pkgs.", 30.00m, 15 },
			new object[] { 15, "Tofu", 7, "40 - 100 g pkgs.", 23.25m, 35 },
			new object[] { 16, "Ikura", 8, "12 - 200 ml jars", 31.00m, 31 },
			new object[] { 17, "Konbu", 8, "2 kg box", 6.00m, 24 },
		};

		/// <summary>A new data set each time; the Categories table is returned.</summary>
		public static DataTable CategoriesAndProducts
		{
			get
			{
				// Each get builds a fresh data set, so edits to one returned table never show up
				// in the next, and every read pays the full build cost again.
				DataSet dataSet = new DataSet("CategoriesAndProducts");

				DataTable categoryTable = dataSet.Tables.Add("Categories");
				categoryTable.Columns.Add("CategoryID", typeof(int));
				categoryTable.Columns.Add("CategoryName", typeof(string));
				categoryTable.Columns.Add("Description", typeof(string));
				foreach (object[] category in categories)
					categoryTable.Rows.Add(category);

				DataTable productTable = dataSet.Tables.Add("Products");
				productTable.Columns.Add("ProductID", typeof(int));
				productTable.Columns.Add("ProductName", typeof(string));
				productTable.Columns.Add("CategoryID", typeof(int));
				productTable.Columns.Add("QuantityPerUnit", typeof(string));
				productTable.Columns.Add("UnitPrice", typeof(decimal));
				productTable.Columns.Add("UnitsInStock", typeof(int));
				foreach (object[] product in products)
					productTable.Rows.Add(product);

				// The relation is added after both tables are filled. By default it also makes
				// CategoryID unique in Categories and a foreign key in Products, so a duplicate
				// category or a product with an unknown CategoryID makes this call throw.
				dataSet.Relations.Add("CategoriesProducts", categoryTable.Columns["CategoryID"], productTable.Columns["CategoryID"]);
				return categoryTable;
			}
		}
	}
}
