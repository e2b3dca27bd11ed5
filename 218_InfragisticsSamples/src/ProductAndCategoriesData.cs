using System.Collections.ObjectModel;

namespace Infragistics.Samples
{
    /// <summary>
    /// A product of a category: the rows of the grid's second band.
    /// </summary>
    public class Product
    {
        public int ProductID { get; set; }
        public string ProductName { get; set; }
        public decimal UnitPrice { get; set; }
        public int UnitsInStock { get; set; }
    }

    /// <summary>
    /// A category with its products: the rows of the grid's first band, each with its products as
    /// child rows.
    /// </summary>
    public class Category
    {
        public int CategoryID { get; set; }
        public string CategoryName { get; set; }
        public string Description { get; set; }
        public ObservableCollection<Product> Products { get; } = new ObservableCollection<Product>();
    }

    /// <summary>
    /// The sample's data: product categories, each holding its products.
    /// </summary>
    public static class ProductAndCategoriesData
    {
        /// <summary>A new list of the categories with their products on each call.</summary>
        public static ObservableCollection<Category> CategoriesAndProducts
        {
            get
            {
                ObservableCollection<Category> categories = new ObservableCollection<Category>();
                Add(categories, 1, "Beverages", "Soft drinks, coffees, teas, beers and ales",
                    "Chai", 18m, 39, "Chang", 19m, 17, "Lakkalikööri", 18m, 57);
                Add(categories, 2, "Condiments", "Sweet and savory sauces, relishes, spreads and seasonings",
                    "Aniseed Syrup", 10m, 13, "Chef Anton's Cajun Seasoning", 22m, 53, "Northwoods Cranberry Sauce", 40m, 6);
                Add(categories, 3, "Confections", "Desserts, candies and sweet breads",
                    "Pavlova", 17.45m, 29, "Teatime Chocolate Biscuits", 9.2m, 25, "Sir Rodney's Scones", 10m, 3);
                Add(categories, 4, "Dairy Products", "Cheeses",
                    "Queso Cabrales", 21m, 22, "Queso Manchego La Pastora", 38m, 86, "Gorgonzola Telino", 12.5m, 0);
                Add(categories, 5, "Grains/Cereals", "Breads, crackers, pasta and cereal",
                    "Gustaf's Knäckebröd", 21m, 104, "Tunnbröd", 9m, 61, "Singaporean Hokkien Fried Mee", 14m, 26);
                return categories;
            }
        }

        private static void Add(ObservableCollection<Category> categories, int id, string name, string description, params object[] products)
        {
            Category category = new Category { CategoryID = id, CategoryName = name, Description = description };
            for (int i = 0; i < products.Length; i += 3)
            {
                category.Products.Add(new Product
                {
                    ProductID = id * 10 + i / 3 + 1,
                    ProductName = (string)products[i],
                    UnitPrice = (decimal)products[i + 1],
                    UnitsInStock = (int)products[i + 2]
                });
            }
            categories.Add(category);
        }
    }
}
